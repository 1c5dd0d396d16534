' Prices member activity requests against tariff bands and builds the payment vouchers that
' collect them for a project. A project's billable area is its base area plus the positive area
' changes of copies whose RefNo is set and not "0"; its floor count grows the same way. Area and
' floors together pick a tariff band through BI_TariffGroupProjectLayer. Save prices a request
' from that band, splits the amount between supervisor and engineer, then totals the request's
' open voucher again. The technical voucher methods use their own data context: they insert a
' voucher, submit it to get its ID, and only then derive the reference and payment numbers from
' that ID and the amount.
Option Compare Text
Imports DataAccessLayer
Public Class MemberCoreActivityRequestLayer
    Inherits ObjectLayer(Of MemberCoreActivityRequest)
    Implements IDisposable
    ''' <summary>
    ''' Holds a tariff ID and value together with its project request type, reference number and an
    ''' optional project copy ID.
    ''' </summary>
    Private Class CollectionTariff
        Public Sub New(ByVal idd As Integer, ByVal val As String, ByVal pBI_ProjectReqType As Integer, ByVal pRefNo As String, ByVal pProjectNIDCopy As Nullable(Of Decimal))
            Me.ID = idd
            Me.Value = val
            Me.BI_ProjectReqType = pBI_ProjectReqType
            Me.RefNo = pRefNo
            Me.ProjectNIDCopy = pProjectNIDCopy
        End Sub
        Public Property ID As Integer
        Public Property Value As String
        Public Property BI_ProjectReqType As Integer
        Public Property RefNo As String
        Public Property ProjectNIDCopy As Nullable(Of Decimal)
    End Class

    ''' <summary>
    ''' Set by each GetTotalMetrajForCala variant to the OfficeBase of the project's city, so it
    ''' reflects whichever project was measured last.
    ''' </summary>
    Public OfficeID_ProjectNID As Decimal
    ''' <summary>
    ''' Activity date passed to the tariff lookup in Save, which picks the tariff band valid on that
    ''' date.
    ''' </summary>
    Public ActivatyDate As String
    Private Com As String
    ''' <summary>
    ''' Cache for the task description, read once by IsCammeraTask and reused on later calls for
    ''' this instance.
    ''' </summary>
    Private TaskDesc As String
    ''' <summary>
    ''' When True, Save keeps the tariff group, area and TotalPayValue already on the request and
    ''' only recomputes the shares.
    ''' </summary>
    Public ISForecdValue As Boolean = False
    ''' <summary>
    ''' Tariff group the request had before; Save compares the newly found group with it to decide
    ''' whether to keep the old area and price.
    ''' </summary>
    Public OLDBI_TariffGroup As Integer
    ''' <summary>
    ''' When positive, Save deletes the request with this ID in the same submit as the current save.
    ''' </summary>
    Public IDWillBeDeleted As Decimal
    ''' <summary>
    ''' Loads the current task's description on first use and returns True when it contains either
    ''' of two fixed Persian words. A task with no description counts as not matching.
    ''' </summary>
    Public Function IsCammeraTask()
        Try
            If String.IsNullOrWhiteSpace(TaskDesc) Then
                TaskDesc = Me.Db.MW_MemberTasks.Where(Function(x) x.ID = PropertyObject.MW_MemberTask).Select(Function(x) x.Description).FirstOrDefault
            End If
            If String.IsNullOrWhiteSpace(TaskDesc) Then
                Return False
            End If
            If TaskDesc.Contains("دوربین") Then
                Return True
            End If

            If TaskDesc.Contains("مدار") Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Thin wrapper that creates a new BI_TariffGroupProjectLayer for each call and returns its
    ''' tariff band ID for these inputs, or Nothing when none is found.
    ''' </summary>
    Public Function GetBI_TariffGroupProjectID(ByVal Metraj As String, ByVal CountFloor As String, ByVal pMW_MemberTask As String, ByVal pMW_MemberCourse As String, ByVal pActivityDate As String, ByVal pBI_ProjectReqType As Nullable(Of Integer), ByVal objProjectNID As DataAccessLayer.ProjectNID) As Nullable(Of Integer)
        Try

            Dim objBI_TariffGroupProjectLayer As New BI_TariffGroupProjectLayer
            Return objBI_TariffGroupProjectLayer.GetBI_TariffGroupProjectID(Metraj, CountFloor, pMW_MemberTask, pMW_MemberCourse, pActivityDate, pBI_ProjectReqType, objProjectNID)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Camera-task price: area per floor times (2.5 plus basement floors), plus 30 per floor, all
    ''' times the price per metre. For example, 600 m² over 3 floors with 1 basement at 1000 gives
    ''' 200 × 3.5 = 700, then 700 + 90 = 790, then 790 × 1000 = 790,000. A CountFloor of zero makes
    ''' the Decimal division throw.
    ''' </summary>
    Public Shared Function GetOprationFoCammera(ByVal TotalMetraj As Decimal, ByVal CountFloor As Integer, ByVal UnderFloor As Integer, ByVal PricePerMeter As Integer) As Int64
        Try
            Dim res As Decimal = TotalMetraj / CountFloor
            res = res * (2.5 + UnderFloor)
            res = res + (CountFloor * 30)
            res = res * PricePerMeter
            ' The Decimal result is converted to Int64 here, which rounds rather than truncates.
            Return res
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Technical-band variant that chooses the band from area, floor count and date only.
    ''' </summary>
    Public Function GetBI_TariffGroupProjectForTechID(ByVal Metraj As String, ByVal CountFloor As String, ByVal pActivityDate As String) As Nullable(Of Integer)
        Try

            Dim objBI_TariffGroupProjectLayer As New BI_TariffGroupProjectLayer
            Return objBI_TariffGroupProjectLayer.GetBI_TariffGroupProjectIDTech(Metraj, CountFloor, pActivityDate)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Expects pProjectID to name an existing project. Floors are the project's CountFloor plus
    ''' each positive DiffFloor from copies with a RefNo that is set and not "0"; negative changes
    ''' are ignored. For example, 4 floors with copy changes +1 and −1 give 5. The area passed on
    ''' comes from GetTotalMetrajForCala.
    ''' </summary>
    Public Function GetBI_TariffGroupByProjectID(ByVal pProjectID As String, ByVal pMW_MemberTask As String, ByVal pMW_MemberCourse As String, ByVal pActivityDate As String, ByVal pBI_ProjectReqType As Nullable(Of Integer), ByVal objProjectNID As DataAccessLayer.ProjectNID) As Nullable(Of Integer)
        Try
            Dim objProject As DataAccessLayer.ProjectNID = Db.ProjectNIDs.Where(Function(x) x.ID = Convert.ToDecimal(pProjectID)).FirstOrDefault
            Dim CountFloor As Integer = objProject.CountFloor
            For Each item In Db.ProjectNIDCopies.Where(Function(x) x.ProjectNID = objProject.ID And x.RefNo <> "0" And x.RefNo <> "" And Not x.RefNo Is Nothing And x.DiffFloor.HasValue).ToList

                If item.DiffFloor > 0 Then
                    CountFloor += item.DiffFloor
                End If

            Next

            Return Me.GetBI_TariffGroupProjectID(GetTotalMetrajForCala(pProjectID), CountFloor, pMW_MemberTask, pMW_MemberCourse, pActivityDate, pBI_ProjectReqType, objProjectNID)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Delegates to GetTotalMetrajForCala, so it also updates OfficeID_ProjectNID.
    ''' </summary>
    Public Function GetMetrajForCala(ByVal pProjectID As Decimal) As Decimal
        Try
            Return GetTotalMetrajForCala(pProjectID)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Computes the same total as GetTotalMetrajForCala: base TotalMetraj plus positive DiffMetraj
    ''' from copies with a RefNo that is set and not "0".
    ''' </summary>
    Public Function GetTotalMetrajForCalaNezarat(ByVal pProjectID As Decimal) As Decimal
        Try
            Dim res As Decimal = 0
            Dim objProject As DataAccessLayer.ProjectNID = Db.ProjectNIDs.Where(Function(x) x.ID = Convert.ToDecimal(pProjectID)).FirstOrDefault
            OfficeID_ProjectNID = Db.BI_Cities.Where(Function(x) x.ID = objProject.BI_City).Select(Function(x) x.OfficeBase).FirstOrDefault
            For Each Item In objProject.ProjectNIDCopies.Where(Function(x) x.ProjectNID = Convert.ToDecimal(pProjectID) And x.RefNo <> "0" And x.RefNo <> "" And Not x.RefNo Is Nothing And x.DiffMetraj > 0).ToList
                res = Convert.ToDouble(res) + Item.DiffMetraj
            Next

            res = res + objProject.TotalMetraj
            Return res
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Computes the same total as GetTotalMetrajForCala, and also records the office of the
    ''' project's city.
    ''' </summary>
    Public Function GetTotalMetrajForCalaForDesign(ByVal pProjectID As Decimal) As Decimal
        Try
            Dim res As Decimal = 0
            Dim objProject As DataAccessLayer.ProjectNID = Db.ProjectNIDs.Where(Function(x) x.ID = Convert.ToDecimal(pProjectID)).FirstOrDefault
            OfficeID_ProjectNID = Db.BI_Cities.Where(Function(x) x.ID = objProject.BI_City).Select(Function(x) x.OfficeBase).FirstOrDefault
            For Each Item In objProject.ProjectNIDCopies.Where(Function(x) x.ProjectNID = Convert.ToDecimal(pProjectID) And x.RefNo <> "0" And x.RefNo <> "" And Not x.RefNo Is Nothing And x.DiffMetraj > 0).ToList
                res = Convert.ToDouble(res) + Item.DiffMetraj
            Next

            res = res + objProject.TotalMetraj
            Return res
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Billable area is the project's TotalMetraj plus every positive DiffMetraj from copies with a
    ''' RefNo that is set and not "0". For example, 300 plus copies of +50, +20 and −10 gives 370.
    ''' An unknown project ID fails at the city lookup.
    ''' </summary>
    Public Function GetTotalMetrajForCala(ByVal pProjectID As Decimal) As Decimal
        Try
            Dim res As Decimal = 0
            Dim objProject As DataAccessLayer.ProjectNID = Db.ProjectNIDs.Where(Function(x) x.ID = Convert.ToDecimal(pProjectID)).FirstOrDefault
            OfficeID_ProjectNID = Db.BI_Cities.Where(Function(x) x.ID = objProject.BI_City).Select(Function(x) x.OfficeBase).FirstOrDefault
            For Each Item In objProject.ProjectNIDCopies.Where(Function(x) x.ProjectNID = Convert.ToDecimal(pProjectID) And x.RefNo <> "0" And x.RefNo <> "" And Not x.RefNo Is Nothing And x.DiffMetraj > 0).ToList
                res = Convert.ToDouble(res) + Item.DiffMetraj
            Next

            res = res + objProject.TotalMetraj
            Return res
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the characters of s in reverse order.
    ''' </summary>
    Private Function StringReverse(ByVal s As String) As String
        Dim charArray As Char() = s.ToCharArray()
        Array.Reverse(charArray)
        Return New String(charArray)
    End Function
    ''' <summary>
    ''' Sets the voucher total: ESIValue summed over its requests whose MemberCoreValue is zero or
    ''' missing, plus TotalPayValue summed over those whose MemberCoreValue is positive. For
    ''' example, ESI values of 500 and 300 plus one priced request of 1000 give 1800.
    ''' </summary>
    Public Sub SetTotalValueFromMemberCoreActivityRequest(ByRef pObjSanad As MemberCoreActivitySanad)
        Try
            Dim SanadID As Decimal = pObjSanad.ID
            Dim ProjectNID1 As Decimal = pObjSanad.ProjectNID
            Dim ProjectNIDCopy1 As Nullable(Of Decimal) = pObjSanad.ProjectNIDCopy
            ' Starts from zero so each partial sum below can fail on its own without leaving an
            ' old total behind.
            pObjSanad.TotalSanadValue = 0
            Try
                ' When no request matches, the nullable Sum has no value and .Value throws; the
                ' empty Catch then leaves this part at zero.
                pObjSanad.TotalSanadValue = Db.MemberCoreActivityRequests.Where(Function(x) x.MemberCoreActivitySanad = SanadID And (x.MemberCoreValue = 0 Or x.MemberCoreValue.HasValue = False)).Sum(Function(x) x.ESIValue).Value
            Catch ex As Exception

            End Try
            Try
                ' Same guard as above: with no priced requests the total keeps only the ESI part.
                pObjSanad.TotalSanadValue = pObjSanad.TotalSanadValue + Db.MemberCoreActivityRequests.Where(Function(x) x.MemberCoreActivitySanad = SanadID And x.MemberCoreValue > 0).Sum(Function(x) x.TotalPayValue).Value
            Catch ex As Exception
            End Try

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The reference number is the voucher ID padded on the right with zeros to ten characters, or
    ''' cut to its first ten. For example, ID 1234 gives "1234000000". The payment number is then
    ''' derived from that reference, a due date and the amount.
    ''' </summary>
    Public Sub GetRefNOandPayNO(ByVal pObjSanadID As Decimal, ByVal pTotalSanadValue As Int64, ByRef pPayNo As String, ByRef pRfNO As String)
        Try

            Dim objESi1 As New ESIPlanCore("")
            pRfNO = pObjSanadID.ToString
            For index = 10 - pObjSanadID.ToString.Length To 1 Step -1
                pRfNO = pRfNO & "0"
            Next
            If pRfNO.Length > 10 Then
                pRfNO = pRfNO.Substring(0, 10)
            End If

            Dim objCommon1 As DataAccessLayer.Common
            Dim CurrentDate As String
            objCommon1 = New DataAccessLayer.Common
            ' Due date is today plus the CoutOfDyValid days from the first agent setting, written
            ' as a Persian date.
            CurrentDate = objCommon1.GetPersinanDate(Now.Date.AddDays(Db.AgentSettings.FirstOrDefault.CoutOfDyValid))
            pPayNo = objESi1.GetPayNoByFn4(pRfNO, CurrentDate, pTotalSanadValue)
        Catch ex As Exception
        Throw
        End Try

    End Sub
    ''' <summary>
    ''' Fills the request's supervisor share from its tariff group: PercentOfSupp percent of
    ''' TotalPayValue, e.g. 10 percent of 1,200,000 gives 120,000.
    ''' </summary>
    Public Sub CalcOtherPriceValue(ByVal pBI_TariffGroupProject As Integer?)
        Try
            ' A missing tariff or a missing PercentOfSupp counts as zero percent, giving a zero
            ' share.
            Dim Percent As Integer? = (From x In Db.BI_TariffGroupProjects Where x.ID = pBI_TariffGroupProject Select x.PercentOfSupp).FirstOrDefault
            PropertyObject.SuppValue = Convert.ToInt64(If(PropertyObject.TotalPayValue, 0) * If(Percent, 0) / 100)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private OLDPaid As Int64
    ''' <summary>
    ''' Stores the amount already paid to the engineer so Save can subtract it, then always inserts.
    ''' The value stays on the instance for later saves.
    ''' </summary>
    Public Sub SaveWithCheckPaidBefore(ByVal pOLDPaid As Int64)
        Try
            OLDPaid = pOLDPaid
            Save(ObjectControl.Insert)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Prices the request as it is saved. Unless ISForecdValue keeps the value given, the tariff
    ''' group is the project's band at ActivatyDate (today when empty) and TotalPayValue is the area
    ''' times its price per metre (the camera formula for camera tasks); a group other than
    ''' OLDBI_TariffGroup keeps the former area and price in BeforeMetraj and BeforeTariffValue. The
    ''' supervisor's share follows the group, the engineer's share is the rest, of which OLDPaid was
    ''' paid before. Then the request's unconfirmed voucher is totalled again and the request
    ''' IDWillBeDeleted, when set, is removed.
    ''' </summary>
    Public Overrides Sub Save(Action As ObjectControl)
        Try
            ' Deletes skip all pricing and go straight to the base save.
            If Action <> ObjectControl.Delete Then
                With PropertyObject
                    If Not ISForecdValue Then
                        Dim objProject = (From x In Db.ProjectNIDs Where x.ID = .ProjectNID).FirstOrDefault
                        Dim TariffGroupProjectID As Integer? = GetBI_TariffGroupByProjectID(.ProjectNID, .MW_MemberTask, .MW_MemberCourse, ActivatyDate, Nothing, objProject)
                        ' A missing or zero band stops the save with a Persian error message
                        ' before any field changes.
                        If If(TariffGroupProjectID, 0) = 0 Then Throw New Exception("تعرفه ای برای این درخواست پیدا نشده است")
                        ' The check runs before MetrajProject and PayValue are overwritten, so the
                        ' Before fields get the previous values.
                        If TariffGroupProjectID <> OLDBI_TariffGroup Then
                            .BeforeMetraj = .MetrajProject
                            .BeforeTariffValue = .PayValue
                        End If
                        .BI_TariffGroupProject = TariffGroupProjectID
                        .MetrajProject = Convert.ToDouble(GetTotalMetrajForCala(.ProjectNID))
                        .PayValue = (From x In Db.BI_TariffGroupProjects Where x.ID = TariffGroupProjectID Select x.PricePerMeter).FirstOrDefault
                        .TotalPayValue = Convert.ToInt64(.MetrajProject * If(.PayValue, 0))
                        ' Camera tasks replace the area × price result with the floor-based camera
                        ' formula, treating a missing UnderFloor as zero.
                        If IsCammeraTask() Then .TotalPayValue = GetOprationFoCammera(.MetrajProject, objProject.CountFloor, If(objProject.UnderFloor, 0), If(.PayValue, 0))
                    End If
                    CalcOtherPriceValue(.BI_TariffGroupProject)
                    ' For example, TotalPayValue 1,200,000 with supervisor share 120,000 gives
                    ' 1,080,000. With 300,000 already paid, 780,000 is left to pay.
                    .MemberCoreValue = .TotalPayValue - .SuppValue
                    .MemberCoreValueToPay = .MemberCoreValue - OLDPaid
                    If OLDPaid > 0 Then .PaidBeforeMemberCore = OLDPaid
                End With
            End If
            MyBase.Save(Action)
            If Action = ObjectControl.Delete Then Exit Sub
            ' Only a voucher whose DateConfirmFishOwner is empty is totalled again; a confirmed
            ' voucher keeps its amount.
            Dim Sanad = (From x In Db.MemberCoreActivitySanads Where x.ID = PropertyObject.MemberCoreActivitySanad And (x.DateConfirmFishOwner Is Nothing Or x.DateConfirmFishOwner = "")).FirstOrDefault
            If Sanad IsNot Nothing Then SetTotalValueFromMemberCoreActivityRequest(Sanad)
            If IDWillBeDeleted > 0 Then Db.MemberCoreActivityRequests.DeleteAllOnSubmit(From x In Db.MemberCoreActivityRequests Where x.ID = IDWillBeDeleted)
            ' One submit saves both the voucher total and the deletion of IDWillBeDeleted.
            Db.SubmitChanges()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub SaveSanadByChangeGroupProject(ByVal pProjectNID As Decimal)
        Try

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Builds an execution voucher of type 3 for the area not yet billed or paid. An existing
    ''' unconfirmed type-3 voucher is replaced. Errors come back as their message, and success
    ''' returns an empty string.
    ''' </summary>
    Public Function SaveMemberCoreActivitySanadForTech(ByVal pProjectNID As Decimal, Optional ByVal pDate As String = "") As String
        Try
            Dim objDataModelDataContext As New DataAccessLayer.DataModelDataContext
            Dim objNewSanad As New DataAccessLayer.MemberCoreActivitySanad
            Dim objProject = objDataModelDataContext.ProjectNIDs.Where(Function(x) x.ID = pProjectNID).Select(Function(x) New With {x.CountFloor, x.ID}).FirstOrDefault
            ' FirstOrDefault yields 0 when no registered copy exists, so 0 is mapped to Nothing
            ' below.
            Dim ProjectNIDCopy1 As Nullable(Of Decimal) = objDataModelDataContext.ProjectNIDCopies.Where(Function(x) x.ProjectNID = pProjectNID And x.RefNo <> "" And x.RefNo <> "0").OrderByDescending(Function(x) x.ID).Select(Function(x) x.ID).FirstOrDefault
            If ProjectNIDCopy1 = 0 Then
                ProjectNIDCopy1 = Nothing
            End If

            Dim OldMetraj As Decimal = 0
            ' Previously billed area is the sum over every type-3 voucher of the project. Missing
            ' values are written back as 0 on the tracked rows, which the final submit stores.
            For Each item In objDataModelDataContext.MemberCoreActivitySanads.Where(Function(x) x.ProjectNID = pProjectNID And x.MW_TariffGroupProjectType = 3).ToList
                If Not item.TotalSanadMetraj.HasValue Then
                    item.TotalSanadMetraj = 0
                End If
                OldMetraj = Convert.ToDouble(OldMetraj) + item.TotalSanadMetraj
            Next

            Dim PaidMetraj As Decimal = 0
            For Each item In objDataModelDataContext.PaidProjectNIDInMetrajs.Where(Function(x) x.ProjectNID = pProjectNID).ToList
                If Not item.MetrajPaid.HasValue Then
                    item.MetrajPaid = 0
                End If
                PaidMetraj = Convert.ToDouble(PaidMetraj) + item.MetrajPaid
            Next

            Dim CurrrentMetraj As Decimal = GetTotalMetrajForCala(pProjectNID)
            ' The unconfirmed type-3 voucher, if any, is replaced by the new one, so its area is
            ' removed from the billed total below.
            Dim objOldSanad As DataAccessLayer.MemberCoreActivitySanad = objDataModelDataContext.MemberCoreActivitySanads.Where(Function(x) x.MW_TariffGroupProjectType = 3 And x.ProjectNID = pProjectNID And (x.DateConfirmFishOwner = "" Or x.DateConfirmFishOwner Is Nothing)).FirstOrDefault

            Dim CountFloor As Nullable(Of Integer) = objProject.CountFloor
            If (Not CountFloor.HasValue) Then
                CountFloor = 0
            End If
            For Each item In objDataModelDataContext.ProjectNIDCopies.Where(Function(x) x.ProjectNID = objProject.ID And x.RefNo <> "0" And x.RefNo <> "" And x.DiffFloor.HasValue).ToList

                If item.DiffFloor > 0 Then
                    CountFloor += item.DiffFloor
                End If

            Next

            If objOldSanad IsNot Nothing Then
                If Not objOldSanad.TotalSanadMetraj.HasValue Then
                    objOldSanad.TotalSanadMetraj = 0
                End If
                OldMetraj = Convert.ToDouble(OldMetraj) - objOldSanad.TotalSanadMetraj
                objDataModelDataContext.MemberCoreActivitySanads.DeleteOnSubmit(objOldSanad)
            End If

            ' For example, current area 500, billed 400 minus an unconfirmed 100, and paid 50
            ' leaves 150 m² to bill. When nothing is left, no voucher is made, but the old
            ' voucher's deletion is still submitted.
            If CurrrentMetraj > OldMetraj + PaidMetraj Then
                ' The date is the project's creation date, or today when that is blank; a
                ' non-empty pDate overrides both.
                Dim ActivityDate As String = (From x In objDataModelDataContext.ProjectNIDs Where x.ID = pProjectNID Select x.CreatedDate).FirstOrDefault
                If String.IsNullOrWhiteSpace(ActivityDate) Then
                    ActivityDate = GeneralObject.Today
                End If
                If Not String.IsNullOrWhiteSpace(pDate) Then
                    ActivityDate = pDate
                End If
                Dim TariffGroupProjectID As Nullable(Of Integer) = GetBI_TariffGroupProjectForTechID(CurrrentMetraj, CountFloor, ActivityDate)
                If (Not TariffGroupProjectID.HasValue) Then
                    TariffGroupProjectID = 0
                End If
                If TariffGroupProjectID = 0 Then
                    Return "تعرفه ای برای فیش شناسه ملکی انتخاب شده پیدا نشده است  متراژ:" & CurrrentMetraj & " سقف:" & CountFloor & " تاریخ: " & ActivityDate
                End If
                Dim objCommon As New DataAccessLayer.Common
                If objOldSanad IsNot Nothing Then
                    objDataModelDataContext.MemberCoreActivitySanads.DeleteOnSubmit(objOldSanad)
                End If

                Dim PricePerMeter As Integer = 0
                Dim objBI_TariffGroupProject As DataAccessLayer.BI_TariffGroupProject = (From x In objDataModelDataContext.BI_TariffGroupProjects Where x.ID = TariffGroupProjectID).FirstOrDefault
                PricePerMeter = objBI_TariffGroupProject.PricePerMeter
                If Not objBI_TariffGroupProject.PercentOfSupp.HasValue Then
                    ' A missing supervisor percentage defaults to 9, and this is set on the
                    ' tracked tariff row itself.
                    objBI_TariffGroupProject.PercentOfSupp = 9
                End If

                Dim objSanad As New DataAccessLayer.MemberCoreActivitySanad
                Dim PayNo As String
                Dim FishNo As String
                With objSanad
                    .Course = "اجرا"
                    .OldSanadMetraj = Convert.ToDouble(OldMetraj)
                    .PaidSanadMetraj = Convert.ToDouble(PaidMetraj)
                    .ProjectNID = pProjectNID
                    .ProjectNIDCopy = ProjectNIDCopy1
                    .TotalSanadMetraj = Convert.ToDouble(CurrrentMetraj - (OldMetraj + PaidMetraj))
                    .TotalSanadValue = .TotalSanadMetraj * PricePerMeter
                    .PayValue = PricePerMeter
                    ' For example, 150 m² at 2000 gives 300,000, and 9 percent of that gives
                    ' 27,000.
                    .TaxValue = (objBI_TariffGroupProject.PercentOfSupp * .TotalSanadValue) / 100
                    .ProjectNIDCopy = ProjectNIDCopy1
                    .ExpireDatePay = ActivityDate
                    .MW_TariffGroupProjectType = 3
                    .MW_MemberCoreActivitySanadType = 2
                    .SanadDate = GeneralObject.Today
                    .SanadTime = GeneralObject.GetSimpleTimeNow
                End With
                objDataModelDataContext.MemberCoreActivitySanads.InsertOnSubmit(objSanad)
                ' The voucher is submitted first so its generated ID exists; the reference and
                ' payment numbers are built from that ID and value plus tax, then stored by the
                ' second submit.
                objDataModelDataContext.SubmitChanges()
                Me.GetRefNOandPayNO(objSanad.ID, objSanad.TotalSanadValue + objSanad.TaxValue, PayNo, FishNo)
                objSanad.PayNo = PayNo
                objSanad.FishNO = FishNo
            End If
            objDataModelDataContext.SubmitChanges()
            Return ""

        Catch ex As Exception

            Return ex.Message
        End Try


    End Function
    ''' <summary>
    ''' Creates a type-3 voucher for an area given by the caller, with no earlier billed or paid
    ''' area taken off. It always uses today's date. The band is still chosen from the project's
    ''' full current area and floors.
    ''' </summary>
    Public Function SavaeSanadTech(ByVal pProjectNID As Decimal, ByVal pMetraj As String) As Object
        Try
            Dim objDataModelDataContext As New DataAccessLayer.DataModelDataContext

            Dim objProject = objDataModelDataContext.ProjectNIDs.Where(Function(x) x.ID = pProjectNID).Select(Function(x) New With {x.CountFloor, x.ID}).FirstOrDefault
            Dim CountFloor As Nullable(Of Integer) = objProject.CountFloor
            If (Not CountFloor.HasValue) Then
                CountFloor = 0
            End If

            For Each item In objDataModelDataContext.ProjectNIDCopies.Where(Function(x) x.ProjectNID = objProject.ID And x.RefNo <> "0" And x.RefNo <> "" And x.DiffFloor.HasValue).ToList

                If item.DiffFloor > 0 Then
                    CountFloor += item.DiffFloor
                End If

            Next

            Dim ActivityDate As String = (From x In objDataModelDataContext.ProjectNIDs Where x.ID = pProjectNID Select x.CreatedDate).FirstOrDefault
            ' The creation date read above is replaced, so the band and the due date always use
            ' today.
            ActivityDate = GeneralObject.Today
            Dim CurrrentMetraj As Decimal = GetTotalMetrajForCala(pProjectNID)
            Dim TariffGroupProjectID As Nullable(Of Integer) = GetBI_TariffGroupProjectForTechID(CurrrentMetraj, CountFloor, ActivityDate)
            If (Not TariffGroupProjectID.HasValue) Then
                TariffGroupProjectID = 0
            End If
            If TariffGroupProjectID = 0 Then
                Return "تعرفه ای برای فیش شناسه ملکی انتخاب شده پیدا نشده است  متراژ:" & CurrrentMetraj & " سقف:" & CountFloor & " تاریخ: " & ActivityDate
            End If

            Dim objCommon As New DataAccessLayer.Common

            Dim PricePerMeter As Integer = 0


            Dim objBI_TariffGroupProject As DataAccessLayer.BI_TariffGroupProject = (From x In objDataModelDataContext.BI_TariffGroupProjects Where x.ID = TariffGroupProjectID).FirstOrDefault
            PricePerMeter = objBI_TariffGroupProject.PricePerMeter

            Dim objSanad As New DataAccessLayer.MemberCoreActivitySanad
            Dim PayNo As String = ""
            Dim FishNo As String = ""
            Dim ProjectNIDCopy1 As Nullable(Of Decimal)
            With objSanad
                .Course = "اجرا"
                .OldSanadMetraj = 0
                .PaidSanadMetraj = 0
                .ProjectNID = pProjectNID
                .ProjectNIDCopy = ProjectNIDCopy1
                .TotalSanadMetraj = pMetraj
                .TotalSanadValue = .TotalSanadMetraj * PricePerMeter
                .PayValue = PricePerMeter
                ' Defaults to 9 percent without writing anything to the tariff row.
                .TaxValue = (If(objBI_TariffGroupProject.PercentOfSupp, 9) * .TotalSanadValue) / 100
                .ProjectNIDCopy = ProjectNIDCopy1
                .ExpireDatePay = ActivityDate
                .MW_TariffGroupProjectType = 3
                .MW_MemberCoreActivitySanadType = 2
                .SanadDate = GeneralObject.Today
                .SanadTime = GeneralObject.GetSimpleTimeNow
            End With
            objDataModelDataContext.MemberCoreActivitySanads.InsertOnSubmit(objSanad)
            ' As in SaveMemberCoreActivitySanadForTech, the first submit provides the ID needed
            ' for the payment numbers.
            objDataModelDataContext.SubmitChanges()
            Me.GetRefNOandPayNO(objSanad.ID, objSanad.TotalSanadValue + objSanad.TaxValue, PayNo, FishNo)
            objSanad.PayNo = PayNo
            objSanad.FishNO = FishNo
            objDataModelDataContext.SubmitChanges()
            Return ""

        Catch ex As Exception

            Return ex.Message
        End Try
    End Function


#Region "Dipose"
    ''' <summary>
    ''' Passes 0 and the table name "MemberCoreActivityRequest" to the base layer.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "MemberCoreActivityRequest")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreActivityRequest")
    End Sub
    ''' <summary>
    ''' Passes i, the table name and the user ID to the base layer.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreActivityRequest", PUserID)
    End Sub
    ''' <summary>
    ''' Follows the standard dispose pattern; there are no resources to release here, so only the
    ''' flag is set.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ''' <summary>
    ''' Runs the disposing path once and stops finalization for this instance.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
