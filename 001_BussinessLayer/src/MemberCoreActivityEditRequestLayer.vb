' Handles edit requests on a member's core activity request. Every edit row is tied to a root row
' that holds the request's original values, and the request's TotalPayValue becomes the sum of all
' its edit rows' SanadValue. After that sum changes, Save recalculates other prices through
' MemberCoreActivityRequestLayer and keeps one child voucher whose total covers every request
' sharing the parent voucher. EditByProjectChange takes one of two paths: it re-saves a project's
' requests whose voucher is unconfirmed, or, once a type-1 voucher is confirmed, it calls
' UpdateLastSanadAfterOwnerPaidBeforeOne. Both paths write an ESILog row, and all work goes
' through the shared Db context.
Option Compare Text
Imports DataAccessLayer
Imports System.Linq.Expressions

Partial Public Class MemberCoreActivityEditRequestLayer
    Inherits ObjectLayer(Of MemberCoreActivityEditRequest)
    Implements IDisposable

    Public ListNewSanadID As List(Of Decimal)
    Private disposedValue As Boolean = False

    Public Sub New()
        MyBase.New(0, "MemberCoreActivityEditRequest")
    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreActivityEditRequest")
    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreActivityEditRequest", PUserID)
    End Sub

    ''' <summary>
    ''' Returns the net change in TotalPayValue over the re-saved requests, or 0 when the follow-up
    ''' voucher path runs. Example: two requests going 1000 to 1200 and 500 to 450 give 200 + (-50)
    ''' = 150.
    ''' </summary>
    Public Function EditByProjectChange(ByVal pMemberCoreActivityRequestID As Decimal, ByVal pIP As String) As Long
        Try
            ' If no request has this ID, the With target is Nothing and .ProjectNID throws, which
            ' the catch below rethrows.
            With (From x In Db.MemberCoreActivityRequests Where x.ID = pMemberCoreActivityRequestID).FirstOrDefault
                Dim res As Long = 0
                Dim SysComment As String = ""

                ' Only type-1 vouchers are checked here. A non-empty DateConfirmFishOwner marks a
                ' confirmed owner deposit, and any such voucher switches to the follow-up path.
                If (From x In Db.MemberCoreActivitySanads Where x.ProjectNID = .ProjectNID And x.MW_TariffGroupProjectType = 1 And x.DateConfirmFishOwner <> "").Count = 0 Then
                    ' The query picks requests in the same project whose voucher date is null or
                    ' empty and that have a tariff group. The IDs are materialized with ToList
                    ' before the loop starts saving.
                    For Each MemberCoreActivityRequestId As Decimal In (From x In Db.MemberCoreActivityRequests Where x.ProjectNID = .ProjectNID And (x.MemberCoreActivitySanad1.DateConfirmFishOwner Is Nothing Or x.MemberCoreActivitySanad1.DateConfirmFishOwner = "") And x.BI_TariffGroupProject.HasValue Select x.ID).ToList
                        ' Read before the save so that the value read after it shows what the
                        ' recalculation changed.
                        Dim OldTotalPayValue As Long = (From x In Db.MemberCoreActivityRequests Where x.ID = MemberCoreActivityRequestId Select x.TotalPayValue).FirstOrDefault

                        Dim MemberCoreActivityRequestLayer As New MemberCoreActivityRequestLayer(1, UserTableID)
                        MemberCoreActivityRequestLayer.CurrentObjectModel = Db
                        MemberCoreActivityRequestLayer.PropertyObject = (From x In Db.MemberCoreActivityRequests Where x.ID = MemberCoreActivityRequestId).FirstOrDefault
                        ' ActivatyDate comes from the description of the tariff date reached
                        ' through the request's tariff group.
                        MemberCoreActivityRequestLayer.ActivatyDate = (From x In Db.MemberCoreActivityRequests Where x.ID = MemberCoreActivityRequestId Select x.BI_TariffGroupProject1.BI_ActivityTariffDate1.Description).FirstOrDefault
                        MemberCoreActivityRequestLayer.Save(ObjectControl.Update)

                        Dim NewTotalPayValue As Long = (From x In Db.MemberCoreActivityRequests Where x.ID = MemberCoreActivityRequestId Select x.TotalPayValue).FirstOrDefault

                        If OldTotalPayValue <> NewTotalPayValue Then
                            res += (NewTotalPayValue - OldTotalPayValue)
                        End If
                    Next
                    SysComment = "ویرایش سند بدلیل عدم تایید واریزی مالک"
                Else
                    ' Type 1, no project copy and no submit here; the SubmitChanges after the log
                    ' insert also stores the new or updated voucher.
                    UpdateLastSanadAfterOwnerPaidBeforeOne(1, .ProjectNID, pIP, Nothing, False)
                    SysComment = "ایجاد سند متمم"
                End If

                ' One log row is written per call, whichever path ran. BaseValue holds the
                ' project's NID rather than its ID.
                Dim NewLog As New ESILog
                NewLog.LogDateTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                NewLog.UserInfo = (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault
                NewLog.MW_ESILogType = 5
                NewLog.EngTableName = "MemberCoreActivityRequest"
                NewLog.FrsTableName = "اصلاح مبالغ طرح ارجاع"
                NewLog.BaseValue = (From x In Db.ProjectNIDs Where x.ID = .ProjectNID Select x.NID).FirstOrDefault
                NewLog.SysComment = SysComment
                NewLog.IP = pIP
                Db.ESILogs.InsertOnSubmit(NewLog)
                Db.SubmitChanges()

                Return res
            End With
        Catch ex As Exception
            ' Any failure is rethrown as a plain Exception whose message carries the original
            ' message and stack trace text.
            Throw New Exception(ex.Message & " " & ex.StackTrace)
        End Try
    End Function

    ''' <summary>
    ''' On Insert, fills the edit row from its request and links it to the request's root edit row,
    ''' creating that root first if missing. For any action it then recomputes the request's total
    ''' from all its edit rows and refreshes the child voucher.
    ''' </summary>
    Public Overrides Sub Save(ByVal Action As ObjectControl)
        Try
            Dim MemberCoreActivitySanadId As Decimal? = Nothing
            If Action = ObjectControl.Insert Then
                PropertyObject.SanadDate = GeneralObject.Today()
                ' Checked before the lookup below, which depends on this value.
                If Not PropertyObject.MemberCoreActivityRequest.HasValue Then
                    Throw New Exception("انتخاب رشته مورد نظر الزامی می باشد")
                End If
                With (From x In Db.MemberCoreActivityRequests Where x.ID = PropertyObject.MemberCoreActivityRequest).FirstOrDefault
                    PropertyObject.MW_MemberCourse = .MW_MemberCourse
                    PropertyObject.NID = .ProjectNID1.NID
                    ' Values already set by the caller are kept; floor count and metraj are copied
                    ' from the request only when missing.
                    If Not PropertyObject.FloorCount.HasValue Then
                        PropertyObject.FloorCount = .FloorCount
                    End If
                    If Not PropertyObject.MetrajProject.HasValue Then
                        PropertyObject.MetrajProject = .MetrajProject
                    End If

                    ' The root edit row is the one without ParentID and records the request's
                    ' total before any edit. It keeps the original amount in the sum further down.
                    ' Example: total 1000 and a first edit of 200 create a root of 1000, so the
                    ' new total is 1200.
                    Dim MemberCoreActivityEditRequest = (From x In Db.MemberCoreActivityEditRequests Where x.ParentID.HasValue = False And x.MemberCoreActivityRequest = PropertyObject.MemberCoreActivityRequest).FirstOrDefault

                    If MemberCoreActivityEditRequest Is Nothing Then
                        MemberCoreActivityEditRequest = New MemberCoreActivityEditRequest
                        MemberCoreActivityEditRequest.MemberCoreActivityRequest = .ID
                        ' MemberCoreActivitySanadId is still Nothing here, so the root gets no
                        ' ParentID, which is what the query above matches.
                        MemberCoreActivityEditRequest.ParentID = MemberCoreActivitySanadId
                        MemberCoreActivityEditRequest.SanadDate = GeneralObject.Today()
                        MemberCoreActivityEditRequest.SanadValue = .TotalPayValue
                        MemberCoreActivityEditRequest.MW_MemberCourse = .MW_MemberCourse
                        MemberCoreActivityEditRequest.NID = .ProjectNID1.NID
                        MemberCoreActivityEditRequest.CreatedDate = GeneralObject.Today()
                        MemberCoreActivityEditRequest.Creator = UserTableID
                        MemberCoreActivityEditRequest.FloorCount = .FloorCount
                        MemberCoreActivityEditRequest.MetrajProject = .MetrajProject
                        MemberCoreActivityEditRequest.UserComment = "ثبت اول"
                        Db.MemberCoreActivityEditRequests.InsertOnSubmit(MemberCoreActivityEditRequest)
                        ' Submitted at once so the root has its ID before it becomes the new row's
                        ' ParentID.
                        Db.SubmitChanges()
                    End If

                    PropertyObject.ParentID = MemberCoreActivityEditRequest.ID
                End With
            End If

            Dim LastParentID As Decimal = 0

            ' For an existing row the request ID is read before the base save; a new row has no ID
            ' until the save, so it is read afterwards.
            If PropertyObject.ID > 0 Then
                LastParentID = (From x In Db.MemberCoreActivityEditRequests Where x.ID = PropertyObject.ID Select RequestID = x.MemberCoreActivityRequest).FirstOrDefault
            End If

            MyBase.Save(Action)

            If LastParentID = 0 Then
                LastParentID = (From x In Db.MemberCoreActivityEditRequests Where x.ID = PropertyObject.ID Select RequestID = x.MemberCoreActivityRequest).FirstOrDefault
            End If

            Dim GeneralObj = New GeneralObject()

            Dim MemberCoreActivityRequest = (From x In Db.MemberCoreActivityRequests Where x.ID = LastParentID).FirstOrDefault

            ' The sum covers every edit row of the request, root included. Example: root 1000 plus
            ' edits 200 and -50 gives 1150.
            MemberCoreActivityRequest.TotalPayValue = (From x In Db.MemberCoreActivityEditRequests Where x.MemberCoreActivityRequest = MemberCoreActivityRequest.ID).Sum(Function(x) x.SanadValue).Value

            Dim MemberCoreActivityRequestLayer As New MemberCoreActivityRequestLayer(1, UserTableID)

            ' The project city's OfficeBase is set on the layer before CalcOtherPriceValue runs
            ' for the request's tariff group.
            MemberCoreActivityRequestLayer.OfficeID_ProjectNID = (From x In Db.BI_Cities Where x.ID = MemberCoreActivityRequest.ProjectNID1.BI_City Select x.OfficeBase).FirstOrDefault
            MemberCoreActivityRequestLayer.PropertyObject = MemberCoreActivityRequest
            MemberCoreActivityRequestLayer.CalcOtherPriceValue(MemberCoreActivityRequest.BI_TariffGroupProject)

            ' Stamps the request's current voucher with the edit date and time; it is saved by the
            ' final SubmitChanges.
            MemberCoreActivityRequest.MemberCoreActivitySanad1.EditDataAndTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()

            ' The child voucher is the one whose ParentID is the request's current voucher. It is
            ' created once and afterwards only its totals change.
            Dim MemberCoreActivitySanad = (From x In Db.MemberCoreActivitySanads Where x.ParentID = MemberCoreActivityRequest.MemberCoreActivitySanad).FirstOrDefault
            If MemberCoreActivitySanad Is Nothing Then
                MemberCoreActivitySanad = New MemberCoreActivitySanad
                ' Copies the current voucher's fields, then overrides parent, date, time and
                ' totals.
                GeneralObj.CopyObjectForUpdate(MemberCoreActivityRequest.MemberCoreActivitySanad1, MemberCoreActivitySanad)
                MemberCoreActivitySanad.ParentID = MemberCoreActivityRequest.MemberCoreActivitySanad
                MemberCoreActivitySanad.SanadDate = GeneralObject.Today()
                MemberCoreActivitySanad.SanadTime = GeneralObject.GetSimpleTimeNow()
                ' The total is this request's new TotalPayValue plus that of every other request
                ' on the same voucher. Example: 1150 + 850 = 2000, and the tax at 9 percent is
                ' 180.
                MemberCoreActivitySanad.TotalSanadValue = MemberCoreActivityRequest.TotalPayValue

                For Each PayValue In (From X In Db.MemberCoreActivityRequests Where X.ID <> MemberCoreActivityRequest.ID And X.MemberCoreActivitySanad = MemberCoreActivityRequest.MemberCoreActivitySanad).Select(Function(x) x.TotalPayValue).ToList
                    MemberCoreActivitySanad.TotalSanadValue += PayValue
                Next

                MemberCoreActivitySanad.TaxValue = MemberCoreActivitySanad.TotalSanadValue * 0.09
                Db.MemberCoreActivitySanads.InsertOnSubmit(MemberCoreActivitySanad)
            Else
                ' Same total and tax rule as the insert branch, applied to the existing child
                ' voucher.
                MemberCoreActivitySanad.TotalSanadValue = MemberCoreActivityRequest.TotalPayValue

                For Each PayValue In (From X In Db.MemberCoreActivityRequests Where X.ID <> MemberCoreActivityRequest.ID And X.MemberCoreActivitySanad = MemberCoreActivityRequest.MemberCoreActivitySanad).Select(Function(x) x.TotalPayValue).ToList
                    MemberCoreActivitySanad.TotalSanadValue += PayValue
                Next
                MemberCoreActivitySanad.TaxValue = MemberCoreActivitySanad.TotalSanadValue * 0.09
            End If
            ' One submit stores the request's new total, its voucher's edit time and the inserted
            ' or updated child voucher.
            Db.SubmitChanges()
        Catch ex As Exception
            ' Rethrows the caught exception unchanged, keeping its original stack trace.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Once the owner has paid the project's last voucher of this tariff type, raises a follow-up
    ''' voucher (ParentID the paid one) for what the project's requests now total beyond the paid
    ''' vouchers; an unpaid last voucher is brought up to that amount instead. Nothing owed leaves
    ''' all as it is. The caller submits unless pSubmitChanges.
    ''' </summary>
    Public Function UpdateLastSanadAfterOwnerPaidBeforeOne(ByVal pMW_TariffGroupProjectType As Short, ByVal pProjectNID As Decimal?, ByVal pIP As String,
                                                           ByVal pProjectNIDCopy As Decimal?, ByVal pSubmitChanges As Boolean) As MemberCoreActivitySanad
        Try
            ' Ordered by ID so the last element is the newest voucher of this type.
            Dim Sanads = (From x In Db.MemberCoreActivitySanads Where x.ProjectNID = pProjectNID And x.MW_TariffGroupProjectType = pMW_TariffGroupProjectType Order By x.ID).ToList
            Dim LastSanad = Sanads.LastOrDefault
            If LastSanad Is Nothing Then Return Nothing
            ' Counts every project request that has a voucher, whatever its tariff type; a null
            ' total counts as 0.
            Dim Total As Long = (From x In Db.MemberCoreActivityRequests Where x.ProjectNID = pProjectNID And x.MemberCoreActivitySanad.HasValue Select x.TotalPayValue).ToList.Sum(Function(x) If(x, 0))
            Dim Paid As Long = Sanads.Where(Function(x) Not String.IsNullOrWhiteSpace(x.DateConfirmFishOwner)).Sum(Function(x) If(x.TotalSanadValue, 0))
            ' Example: requests totalling 5000 against confirmed vouchers of 3000 give a voucher
            ' of 2000 with tax 180.
            If Total - Paid <= 0 Then Return Nothing
            Dim Sanad As MemberCoreActivitySanad = LastSanad
            If Not String.IsNullOrWhiteSpace(LastSanad.DateConfirmFishOwner) Then
                Sanad = New MemberCoreActivitySanad
                Dim GeneralObj As New GeneralObject
                ' After copying, the payment fields are cleared so the follow-up voucher starts
                ' out unconfirmed.
                GeneralObj.CopyObjectForUpdate(LastSanad, Sanad)
                Sanad.ParentID = LastSanad.ID
                Sanad.DateConfirmFishOwner = Nothing
                Sanad.UserConfirmFishOwner = Nothing
                Sanad.FishNO = Nothing
                ' ProjectNIDCopy is replaced only when a value is passed; otherwise the copied
                ' value stays.
                If pProjectNIDCopy.HasValue Then Sanad.ProjectNIDCopy = pProjectNIDCopy
                Db.MemberCoreActivitySanads.InsertOnSubmit(Sanad)
            End If
            Sanad.TotalSanadValue = Total - Paid
            Sanad.TaxValue = Sanad.TotalSanadValue * 0.09
            Sanad.SanadDate = GeneralObject.Today()
            Sanad.SanadTime = GeneralObject.GetSimpleTimeNow()
            ' CommentConfirm receives the caller's IP.
            Sanad.CommentConfirm = pIP
            If pSubmitChanges Then Db.SubmitChanges()
            Return Sanad
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Holds no resources of its own and only marks the object as disposed.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
