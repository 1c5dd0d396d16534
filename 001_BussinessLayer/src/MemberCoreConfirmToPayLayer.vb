' Saves approval-to-pay records for a project's activity requests and reverses them. On insert it
' builds a list of unconfirmed requests, checks or replaces it according to which approval path
' SysComment selects, assigns each request an engineer drawn from the project's activities, then
' adds one confirmation row per request and stamps the request. On delete it clears those stamps
' on unpaid requests, logs each one, and removes the project's confirmation rows that carry the
' same label. Every other action goes to the base class.
Option Compare Text

Imports DataAccessLayer
Public Class MemberCoreConfirmToPayLayer
    Inherits ObjectLayer(Of MemberCoreConfirmToPay)
    Implements IDisposable
    Public Overrides Sub Save(ByVal Action As ObjectControl)
        Try
            If Action = ObjectControl.Insert Then
                ' The starting candidates are unconfirmed requests of this project that are at
                ' status 6 or 11, whether or not they already have an engineer.
                Dim requestsToConfirm = (From x In Db.MemberCoreActivityRequests Where x.DateConfirmMemberCoreValue = "" And
                          x.ProjectNID = PropertyObject.ProjectNID And
                          (x.MW_ActivityRequestStatuseType = 6 Or x.MW_ActivityRequestStatuseType = 11)).ToList
                ' Status-3 requests that already have an engineer are added only when at least one
                ' MemberCoreActivity row points back to them. Status-3 requests without any such
                ' row are left out.
                For Each item In (From x In Db.MemberCoreActivityRequests Where x.DateConfirmMemberCoreValue = "" And
                                  x.ProjectNID = PropertyObject.ProjectNID And x.MW_ActivityRequestStatuseType = 3 And
                                  x.MemberCore.HasValue).ToList
                    If (From x In Db.MemberCoreActivities
                        Where x.MemberCoreActivityRequest = item.ID).Count > 0 Then
                        requestsToConfirm.Add(item)
                    End If

                Next
                Dim confirmToPayType = 1
                ' A SysComment of 1 or Nothing selects the final-approval path, and confirmToPayType stays 1.
                ' Any other value takes the expert path with confirmToPayType 2. Both paths replace SysComment
                ' with their own label.
                If PropertyObject.SysComment = 1 Or PropertyObject.SysComment Is Nothing Then

                    ' The final-approval path accepts only a project whose status is exactly 5.
                    If (From x In Db.ProjectNIDs Where x.ID = PropertyObject.ProjectNID Select x.MW_ProjectStatuse).FirstOrDefault <> 5 Then
                        Throw New Exception("کاربر گرامی شما فقط مجاز به انتخاب بناهایی که تاییدنهایی می باشید")
                    End If
                    ' Approval is blocked if any top-level request (one with no ParentID) at
                    ' status 6 or 11 still has no engineer. Child requests are not checked here.
                    If (From x In Db.MemberCoreActivityRequests Where x.ProjectNID = PropertyObject.ProjectNID And
                                                                    (x.MW_ActivityRequestStatuseType = 6 Or x.MW_ActivityRequestStatuseType = 11) And
                                                                    x.MemberCore.HasValue = False And
                                                                    x.ParentID.HasValue = False).Count > 0 Then
                        Throw New Exception("کاربر گرامی  این بنا برای  برخی از رشته ها مهندس تعیین نگردیده و امکان تایید را ندارد")
                    End If
                    PropertyObject.SysComment = "تاییدنهایی بنا"
                Else
                    confirmToPayType = 2
                    ' The expert path discards the candidates collected above, so only the IDs
                    ' listed in Extra_MemberCoreActivityRequet are confirmed.
                    requestsToConfirm = New List(Of MemberCoreActivityRequest)

                    PropertyObject.SysComment = "تایید کارشناس"
                    If PropertyObject.Extra_MemberCoreActivityRequet IsNot Nothing Then

                        ' Each entry is either a request ID or a project ID marked with "*". For
                        ' "12,*7", request 12 is queued if it is still unconfirmed, and project 7
                        ' gets a ConfirmToPaySupp stamp. Blank entries are skipped.
                        For Each t1 In PropertyObject.Extra_MemberCoreActivityRequet.Split(",")
                            If String.IsNullOrWhiteSpace(t1) = False Then

                                If t1.Contains("*") Then
                                    Dim p = (From x In Db.ProjectNIDs Where x.ID = Convert.ToDecimal(t1.Replace("*", ""))).FirstOrDefault
                                    If p IsNot Nothing Then
                                        ' The stamp is today's date followed by the current user's
                                        ' full name. It is saved at once, whether or not any
                                        ' request is confirmed later.
                                        p.ConfirmToPaySupp = GeneralObject.Today() & " " & (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault
                                        Db.SubmitChanges()
                                    End If
                                    Continue For
                                End If

                                Dim request = (From x In Db.MemberCoreActivityRequests Where x.DateConfirmMemberCoreValue = "" _
                                          And x.ID = Convert.ToDecimal(t1)).FirstOrDefault
                                If request IsNot Nothing Then
                                    requestsToConfirm.Add(request)

                                End If
                            End If

                        Next

                    End If
                End If
                ' The engineer is looked up through the project's activities that match the
                ' request's course and task. The first try also matches ProjectNIDCopy, or
                ' requires it to be absent when the request has none. The fallback ignores
                ' ProjectNIDCopy.
                For Each item In requestsToConfirm
                    If item.MemberCore Is Nothing Then
                        If item.ProjectNIDCopy IsNot Nothing Then
                            item.MemberCore = (From x In Db.MemberCoreActivities Where x.ProjectNID = PropertyObject.ProjectNID _
                                               And x.MW_MemberCourseToShow = item.MW_MemberCourse And _
                                               x.MW_MemberTaskToShow = item.MW_MemberTask _
                                               And x.ProjectNIDCopy = item.ProjectNIDCopy
                                               Select x.MemberCoreSpecialization1.MemberCore).FirstOrDefault
                        Else

                            item.MemberCore = (From x In Db.MemberCoreActivities Where x.ProjectNID = PropertyObject.ProjectNID _
                                               And x.MW_MemberCourseToShow = item.MW_MemberCourse And _
                                               x.MW_MemberTaskToShow = item.MW_MemberTask _
                                               And x.ProjectNIDCopy.HasValue = False
                                               Select x.MemberCoreSpecialization1.MemberCore).FirstOrDefault

                        End If

                    End If
                    If item.MemberCore Is Nothing Then
                        item.MemberCore = (From x In Db.MemberCoreActivities Where x.ProjectNID = PropertyObject.ProjectNID _
                                           And x.MW_MemberCourseToShow = item.MW_MemberCourse And _
                                           x.MW_MemberTaskToShow = item.MW_MemberTask
                                           Select x.MemberCoreSpecialization1.MemberCore).FirstOrDefault
                    End If
                    ' A request for which no engineer can be found is skipped, stays unconfirmed,
                    ' and gets no confirmation row.
                    If item.MemberCore IsNot Nothing Then

                        ' Confirming promotes a status-3 request to 6. After that it matches the
                        ' status 6/11 filters that the delete path uses.
                        If item.MW_ActivityRequestStatuseType = 3 Then
                            item.MW_ActivityRequestStatuseType = 6
                        End If
                        ' Each confirmed request gets its own new confirmation row carrying the
                        ' path label. PropertyObject itself is never inserted.
                        Dim confirm1 As New MemberCoreConfirmToPay
                        confirm1.ProjectNID = PropertyObject.ProjectNID
                        confirm1.ConfirmDateTimeUser = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow() & " " & (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault
                        confirm1.CreatedDate = GeneralObject.Today()
                        confirm1.Creator = UserTableID
                        confirm1.SysComment = PropertyObject.SysComment
                        Db.MemberCoreConfirmToPays.InsertOnSubmit(confirm1)


                        item.DateConfirmMemberCoreValue = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                        item.UserConfirmMemberCoreValue = (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault
                        item.MW_MemberCoreConfirmToPayType = confirmToPayType
                        ' Changes are submitted per request, so requests already processed stay
                        ' saved if a later one fails.
                        Db.SubmitChanges()
                    End If
                Next
                Db.SubmitChanges()
            ElseIf Action = ObjectControl.Delete Then

                ' The SysComment used by the raw delete below is whatever PropertyObject holds
                ' after this call.
                GetOne(PropertyObject.ID)
                Dim lst1 As New List(Of ESILog)

                ' This reverts every confirmed, unpaid request of the project at status 6 or 11
                ' that has an engineer, whichever path confirmed it.
                For Each item In (From x In Db.MemberCoreActivityRequests Where x.ProjectNID = PropertyObject.ProjectNID _
                                  And x.PaidMemberCoreValue.HasValue = False And x.DateConfirmMemberCoreValue <> "" _
                                  And x.MemberCore.HasValue And
                                  (x.MW_ActivityRequestStatuseType = 6 Or x.MW_ActivityRequestStatuseType = 11)).ToList


                    ' The log layer is used only to build an ESILog entity. The entities are
                    ' gathered in lst1 and inserted together with the request changes in one
                    ' submit.
                    Dim Log As New ESILogLayer(1, UserTableID)
                    With Log.PropertyObject

                        .MW_ESILogType = DataAccessLayer.MW_ESILogTypeValue.Delete
                        ' The log keeps the engineer's description and the confirmation date
                        ' before the fields below are cleared.
                        .FromInfo = item.MemberCore1.Description & " " & item.DateConfirmMemberCoreValue
                        .ToInfo = item.MW_MemberCourse1.Description & " " & item.MW_MemberTask1.Description
                        .BaseValue = (From c In Db.ProjectNIDs Where c.ID = PropertyObject.ProjectNID Select c.NID).FirstOrDefault
                        .EngTableName = "MemberCoreConfirmToPay"
                        .FrsTableName = "تاییدیه پرداخت مهندس"
                        .SysComment = "حذف تاییدیه واریز به مهندس"
                        .UserInfo = (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault
                        .LogDateTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                        .IP = ""
                    End With
                    item.DateConfirmMemberCoreValue = Nothing
                    item.UserConfirmMemberCoreValue = Nothing
                    item.MW_MemberCoreConfirmToPayType = Nothing

                    lst1.Add(Log.PropertyObject)

                Next
                Db.ESILogs.InsertAllOnSubmit(lst1)
                Db.SubmitChanges()
                ' Confirmation rows are removed only when at least one request was reverted. They
                ' are matched by project and by the exact label, with apostrophes doubled and an N
                ' prefix for the Unicode text.
                If lst1.Count > 0 Then

                    GeneralRule.Exec("Delete from MemberCoreConfirmToPay  where ProjectNID=" & PropertyObject.ProjectNID _
                                     & " and SysComment=N'" & Replace(PropertyObject.SysComment, "'", "''") & "'")
                End If

            Else
                MyBase.Save(Action)
            End If
        Catch ex As Exception
            ' Any exception is rethrown unchanged. Changes already submitted on the insert path
            ' are not rolled back here.
            Throw
        End Try

    End Sub
    Sub New()
        ' The parameterless form passes 0 as the user ID together with the table name.
        MyBase.New(0, "MemberCoreConfirmToPay")
    End Sub

    Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreConfirmToPay")
    End Sub

    ''' <summary>
    ''' The two-integer form passes i first and the user ID third, which is a different order from
    ''' the one-argument form.
    ''' </summary>
    Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreConfirmToPay", PUserID)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean = False

    ''' <summary>
    ''' The flag makes the body run only once. Neither branch currently releases anything.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then

            End If

        End If
        Me.disposedValue = True
    End Sub

    ' Code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)
        ' The finalizer is suppressed because disposal has already run.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
