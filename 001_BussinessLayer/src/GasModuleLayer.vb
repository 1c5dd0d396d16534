' Manages GasModule records, identified by a decimal ModuleNo, through the ObjectLayer base class,
' using its Db context, its PropertyObject and the GeneralRule raw-SQL helpers.
' CheckIsExistModuleNO checks a proposed number and version against stored rows. ChangeGasModuleNO
' computes a new number for PropertyObject, either from a global floor in GasSettings or from a
' year code, a region code and a suffix, and it never calls SubmitChanges itself.
' RefreshTotalValueINGasrequest rolls module money up into the owning GasRequestCore, and
' GenerateSanadForOneGasModule queues a debt document for a qualifying module and then submits
' every pending change on Db.
Option Compare Text
Imports DataAccessLayer
Imports System.Linq.Expressions
Imports System.Data.Linq
Public Class GasModuleLayer
    Inherits ObjectLayer(Of GasModule)
    Implements IDisposable

    ''' <summary>
    ''' Returns an empty string when the number/version pair is free and a non-empty user message
    ''' otherwise. ModuleNo must parse as a decimal, or Convert.ToDecimal throws and the exception
    ''' is rethrown.
    ''' </summary>
    Public Function CheckIsExistModuleNO(ModuleNo As String, GasVersion As String) As String
        Try

            Dim xGasModule As GasModule
            ' A blank version is matched against rows whose GasVersion is null or empty, so an
            ' unversioned number clashes only with other unversioned rows.
            If String.IsNullOrWhiteSpace(GasVersion) Then
                xGasModule = Db.GasModules.Where(Function(x) x.ModuleNo = Convert.ToDecimal(ModuleNo) And (x.GasVersion Is Nothing Or x.GasVersion = "")).FirstOrDefault()
            Else
                xGasModule = Db.GasModules.Where(Function(x) x.ModuleNo = Convert.ToDecimal(ModuleNo) And x.GasVersion = GasVersion).FirstOrDefault()
            End If
            If xGasModule IsNot Nothing Then
                If Not String.IsNullOrWhiteSpace(GasVersion) Then
                    ' This comparison runs in memory under Option Compare Text, so it ignores
                    ' case, which keeps it consistent with the query's match.
                    If xGasModule.GasVersion = GasVersion.ToString() Then
                        Return "این شماره نقشه و نسخه قبلا ثبت شده و بعنوان شماره نقشه جدید قابل ثبت نمی باشد"
                    End If
                Else
                    Return "این شماره نقشه قبلا ثبت شده و بعنوان شماره نقشه جدید قابل ثبت نمی باشد"
                End If
            End If

            Return ""
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Sums ValueMoney over the request's modules that have no DEMIS_ENDS_ID and whose step is not
    ''' 17 or 25, with ISNULL giving 0 when none match, and writes the total to PayValueMoney. Any
    ''' exception is caught and discarded, so the caller gets no failure signal.
    ''' </summary>
    Public Sub RefreshTotalValueINGasrequest(pGasrequestID As Decimal)
        Try
            Dim TotaValu = GeneralRule.ExecuteScaller("select ISNULL(Sum(GasModule.ValueMoney ),0) from GasModule  where  DEMIS_ENDS_ID IS NULL and MW_GasModuleStep Not In (17,25)  and GasRequestCore=" & pGasrequestID.ToString)
            GeneralRule.Exec("Update GasRequestCore set PayValueMoney=" & TotaValu.ToString & " where ID=" & pGasrequestID)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads PropertyObject by pGasMOduleNOID when it is missing or unsaved, sets its ModuleNo and
    ''' returns it.
    ''' </summary>
    Public Function ChangeGasModuleNO(ObjGasre As GasRequestCore, pGasMOduleNOID As Decimal) As Decimal
        Try

            If PropertyObject Is Nothing Then
                PropertyObject = New GasModule
            End If
            If (PropertyObject.ID = 0) Then
                PropertyObject = Db.GasModules.FirstOrDefault(Function(x) x.ID = pGasMOduleNOID)
            End If
            ' GasSettings needs at least one row, otherwise reading MaxModuleNo from Nothing
            ' throws.
            Dim MaxModuleNo = Db.GasSettings.FirstOrDefault.MaxModuleNo
            Dim IsExistNewModule As Boolean = False
            ' Global-sequence mode: take the highest number at or above the floor and add one,
            ' skipping taken values. Example: floor 5000, rows 5000 and 5001 give 5002, or 5003 if
            ' 5002 also exists. If no row reaches the floor, ISNULL yields 0 and the floor itself
            ' is used.
            If MaxModuleNo IsNot Nothing AndAlso MaxModuleNo > 0 Then

                Dim MaxCurModuleNo = GeneralRule.ExecuteScaller("select ISNULL(Max(ModuleNo),0) from GasModule where ModuleNo>=" & MaxModuleNo.ToString)
                If MaxCurModuleNo Is Nothing Then
                    MaxCurModuleNo = MaxModuleNo
                    IsExistNewModule = True
                ElseIf String.IsNullOrWhiteSpace(MaxCurModuleNo.ToString) OrElse Convert.ToDecimal(MaxCurModuleNo) = 0 Then
                    MaxCurModuleNo = MaxModuleNo
                    IsExistNewModule = True
                End If
                If IsExistNewModule = False Then
                    MaxCurModuleNo = Convert.ToDecimal(MaxCurModuleNo) + 1
                    While (Db.GasModules.Where(Function(x) x.ModuleNo = Convert.ToDecimal(MaxCurModuleNo)).Select(Function(x) x.ID).FirstOrDefault > 0)
                        MaxCurModuleNo = Convert.ToDecimal(MaxCurModuleNo) + 1
                    End While
                End If
                PropertyObject.ModuleNo = Convert.ToDecimal(MaxCurModuleNo)
                Return PropertyObject.ModuleNo
            End If
            Dim lastTwoCode As String
            ' The suffix is what follows a 4-digit year code and 2-digit region code, so
            ' Substring(6). A number starting with 9 uses a 2-digit year, so Substring(4). Numbers
            ' shorter than that make Substring throw.
            lastTwoCode = CType(PropertyObject.ModuleNo.ToString.Substring(6), String)
            If PropertyObject.ModuleNo.ToString.StartsWith("9") Then
                lastTwoCode = CType(PropertyObject.ModuleNo.ToString.Substring(4), String)
            End If

            Dim DetailRegionCode = Db.BI_GasRegions.Where(Function(x) x.ID = ObjGasre.BI_GasRegion).Select(Function(x) x.EntityCode).FirstOrDefault
            Dim CityID As Integer? = Db.BI_GasRegions.Where(Function(x) x.ID = ObjGasre.BI_GasRegion).Select(Function(x) x.BI_City).FirstOrDefault()


            ' For city ID 1 the region code comes from the request's region detail rather than its
            ' region.
            If CityID = 1 Then
                DetailRegionCode = Db.BI_GasRegionDetails.Where(Function(x) x.ID = ObjGasre.BI_GasRegionDetail).Select(Function(x) x.EntityCode).FirstOrDefault
            End If
            ' A missing region code becomes "00", which keeps the composed number's width.
            If String.IsNullOrWhiteSpace(DetailRegionCode) Then
                DetailRegionCode = "00"
            End If

            ' The year code defaults to the first "/" segment of today's date. A number that
            ' already starts with it keeps it, and otherwise it keeps its own 2-digit (leading 9)
            ' or 4-digit prefix.
            Dim YearCode = GeneralObject.Today.Split("/")(0)
            If PropertyObject.ModuleNo.ToString.StartsWith(GeneralObject.Today.Split("/")(0)) Then
            ElseIf PropertyObject.ModuleNo.ToString.StartsWith("9") Then
                YearCode = PropertyObject.ModuleNo.ToString.Substring(0, 2)
            Else
                YearCode = PropertyObject.ModuleNo.ToString.Substring(0, 4)
            End If
            ' Candidate number = year code, then region code, then the old suffix.
            lastTwoCode = YearCode & DetailRegionCode & lastTwoCode

            ' A GasLetterNos row for the city overrides the candidate. With city modules above its
            ' MaxLetterNo created after the fixed cutoff, the candidate is the highest of them
            ' plus one, and with none it is MaxLetterNo itself.
            If Db.GasLetterNos.Count > 0 Then
                Dim xGasLetterNo = Db.GasLetterNos.FirstOrDefault(Function(x) x.BI_City = CityID)
                If xGasLetterNo IsNot Nothing Then
                    Dim MaxCurModuleNo As Decimal = Db.GasModules.Where(Function(x) x.GasRequestCore1.OwnerGasRequest1.ProjectNID1.BI_City = CityID And x.ModuleNo > xGasLetterNo.MaxLetterNo _
                                                                        And x.CreatedDate > "1401/04/01").OrderByDescending(Function(x) x.ModuleNo).Select(Function(x) x.ModuleNo).FirstOrDefault()
                    If MaxCurModuleNo = 0 Then
                        lastTwoCode = xGasLetterNo.MaxLetterNo
                    Else
                        lastTwoCode = MaxCurModuleNo + 1
                    End If

                End If
            End If

            ' If the candidate is already taken, fall back to the highest number whose text starts
            ' with year code plus region code, plus one.
            If (Db.GasModules.Where(Function(x) x.ModuleNo = Convert.ToDecimal(lastTwoCode)).Select(Function(x) x.ID).FirstOrDefault > 0) Then
                ' Single quotes in the region code are doubled so the LIKE literal stays valid.
                Dim LastModuleNo = GeneralRule.ExecuteScaller("select ISNULL(Max(ModuleNo),0) from GasModule where cast(GasModule.ModuleNo  as nvarchar(250)) like N'" & YearCode & DetailRegionCode.Replace("'", "''") & "%' ")

                ' With no match the base is year, region and "00000", so a region "07" yields a
                ' number ending in 0700001 after the increment below.
                If String.IsNullOrWhiteSpace(LastModuleNo.ToString) Or LastModuleNo = 0 Then
                    LastModuleNo = Convert.ToDecimal(YearCode & DetailRegionCode & "00000")
                End If
                ' The city override applies here too. On this path both branches are incremented,
                ' so the result is MaxLetterNo + 1 or the city maximum + 1, unlike the
                ' non-colliding path, which uses MaxLetterNo unchanged.
                If Db.GasLetterNos.Count > 0 Then
                    Dim xGasLetterNo = Db.GasLetterNos.FirstOrDefault(Function(x) x.BI_City = CityID)
                    If xGasLetterNo IsNot Nothing Then
                        Dim MaxCurModuleNo As Decimal = Db.GasModules.Where(Function(x) x.GasRequestCore1.OwnerGasRequest1.ProjectNID1.BI_City = CityID And x.ModuleNo > xGasLetterNo.MaxLetterNo _
                                                                     And x.CreatedDate > "1401/04/01").OrderByDescending(Function(x) x.ModuleNo).Select(Function(x) x.ModuleNo).FirstOrDefault()
                        If MaxCurModuleNo = 0 Then
                            LastModuleNo = xGasLetterNo.MaxLetterNo
                        Else
                            LastModuleNo = MaxCurModuleNo
                        End If

                    End If
                End If

                PropertyObject.ModuleNo = LastModuleNo + 1
            Else
                PropertyObject.ModuleNo = CDec(lastTwoCode)
            End If
            Return PropertyObject.ModuleNo
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' The module must exist, or reading ValueMoney from Nothing throws. Db.SubmitChanges runs even
    ''' when no document is created.
    ''' </summary>
    Public Sub GenerateSanadForOneGasModule(pGasModuleID As Decimal)
        Try

            Dim xSanadValue As Long = 0
            Dim FileTitle As String = ""
            Dim Ogasmodule = Db.GasModules.FirstOrDefault(Function(x) x.ID = pGasModuleID)
            xSanadValue = Ogasmodule.ValueMoney
            Dim xLog As New GasModuleLog
            FileTitle = Ogasmodule.ModuleNo.ToString & ","
            With xLog
                .CreatedDate = GeneralObject.Today
                .GasModule = Ogasmodule.ID
                .GasTariff = Ogasmodule.GasTariff
                .LogDateTime = Ogasmodule.CreatedDate & " 00:00"
                .FileTitle = Ogasmodule.ModuleNo
                .FinalPayValue = Ogasmodule.ValueMoney
                .MemberCore = Db.GasRequestCores.Where(Function(x) x.ID = Ogasmodule.GasRequestCore).Select(Function(x) x.MemberCoreAgent).FirstOrDefault()
                .MW_GasModuleStep = (Ogasmodule.MW_GasModuleStep)
                .MW_GasMemberType = MWGasMemberTypeEnum.OwnerMember
                .Creator = 0
                .BI_GasResponseType = BIGasResponseTypeEnum.None

            End With
            FileTitle = FileTitle.Trim(CType(",", Char))
            Dim Objcore = Db.GasRequestCores.FirstOrDefault(Function(x) x.ID = Ogasmodule.GasRequestCore)
            ' ValueMoney is narrowed to Integer here, so values beyond Integer range overflow.
            Dim TotalFinalPayValue As Integer = Ogasmodule.ValueMoney

            ' A document is made only for a positive value and a step other than
            ' ConfirmOwnerFileReceve or DeleteGasRequestSys.
            If (Ogasmodule.MW_GasModuleStep) <> GasModuleStepEnum.ConfirmOwnerFileReceve _
                And TotalFinalPayValue > 0 And (Ogasmodule.MW_GasModuleStep) <> GasModuleStepEnum.DeleteGasRequestSys Then
                Dim xMemberCoreActivitySanad = New MemberCoreActivitySanad
                With xMemberCoreActivitySanad
                    .Course = "سندبدهی گاز"
                    .OwnerProject = Objcore.OwnerGasRequest1.OwnerProject
                    .ProjectNID = Objcore.OwnerGasRequest1.ProjectNID
                    .MemberCorePayer = Objcore.OwnerGasRequest1.MemberCore
                    .MW_RefrenceType = Nothing
                    .MW_TariffGroupProjectType = MWTariffGroupProjectTypeEnum.DastresiOwner
                    .SanadDate = GeneralObject.Today
                    .SanadTime = GeneralObject.GetSimpleTimeNow()
                    .TotalSanadValue = TotalFinalPayValue
                    ' The extra is 15% of the total and the tax is 9% of the extra, each rounded
                    ' to Int64. Example: 1,000,000 gives 150,000 and 13,500. TotalSanadValueToPay
                    ' stays the base total.
                    .TotalESIValueExtra = Convert.ToInt64(Convert.ToDouble(.TotalSanadValue) * 0.15)
                    .TaxValue = Convert.ToInt64(Convert.ToDouble(.TotalESIValueExtra) * 0.09)
                    .TotalSanadValueToPay = TotalFinalPayValue
                    If .UserConfirmFishOwner Is Nothing Then
                        .UserConfirmFishOwner = ""
                    End If
                    .UserConfirmFishOwner = FileTitle
                    ' Finds the owner's create-step request log with that role name for this
                    ' request. Selecting the ID yields 0 when there is none.
                    .GasRequestCoreLog = Db.GasRequestCoreLogs.Where(Function(x) x.GasRequestCore = Objcore.ID And x.MW_GasMemberType = MWGasMemberTypeEnum.OwnerMember And x.MW_GasRequestStep = MWGasRequestStepEnum.Create And x.UserRoleName = "افزودن شماره نقشه").Select(Function(x) x.ID).FirstOrDefault()

                End With

                Dim XGasRequestCoreLog = New GasRequestCoreLog
                Dim tmpmDecimal As Decimal = 0
                ' With no existing log, a new one is built and attached via GasRequestCoreLog1, so
                ' LINQ to SQL inserts it with the document and fills the foreign key on submit.
                ' UserTableID comes from the base class.
                If xMemberCoreActivitySanad.GasRequestCoreLog Is Nothing Or xMemberCoreActivitySanad.GasRequestCoreLog = tmpmDecimal Then
                    With XGasRequestCoreLog
                        .LogDateTime = GeneralObject.Today & " " & GeneralObject.GetSimpleTimeNow
                        .MW_GasRequestStep = MWGasRequestStepEnum.Create
                        .UserFullName = Db.UserAgents.Where(Function(x) x.ID = UserTableID).Select(Function(x) x.FullName).FirstOrDefault()
                        .AdminComment = Ogasmodule.AdminComment
                        .UserRoleName = "افزودن شماره نقشه"
                        .IP = "**"
                        .MW_GasMemberType = MWGasMemberTypeEnum.OwnerMember
                        .UserComment = Ogasmodule.ModuleNo
                        .TotalFinalPayValue = 0
                        .MW_GasTariffType = Ogasmodule.MW_GasTariffType
                        .GasRequestCore = Ogasmodule.GasRequestCore
                    End With
                    xMemberCoreActivitySanad.GasRequestCoreLog1 = XGasRequestCoreLog
                Else
                    XGasRequestCoreLog = Db.GasRequestCoreLogs.FirstOrDefault(Function(x) CType(x.ID, Nullable(Of Decimal)) = xMemberCoreActivitySanad.GasRequestCoreLog)
                End If
                ' A freshly built document has ID 0, so it is queued for insert.
                If xMemberCoreActivitySanad.ID = 0 Then
                    Db.MemberCoreActivitySanads.InsertOnSubmit(xMemberCoreActivitySanad)
                End If

            End If
            ' Persists everything pending on the shared Db context, which includes any tracked
            ' entity changed earlier on the same context.
            Db.SubmitChanges()
        Catch ex As Exception
            Throw
        End Try

    End Sub
#Region "IDisposable Support"
    Private disposedValue As Boolean = False ' To detect redundant calls

    ''' <summary>
    ''' These constructors pass the user ID and the table name "GasModule" to ObjectLayer. The
    ''' parameterless one uses user ID 0.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "GasModule")

    End Sub
    Public Sub New(PUserID As Integer)
        MyBase.New(PUserID, "GasModule")
    End Sub
    Public Sub New(i As Integer, PUserID As Integer)
        MyBase.New(i, "GasModule", PUserID)
    End Sub
    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Nothing is released here. The flag only marks the instance as disposed, so repeat calls
        ' do nothing.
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
