' Keeps member activity requests in step with the list of project NID exceptions: saving an
' exception row changes the status of matching unassigned requests before the base class writes
' the row. On insert those requests are flagged as exceptions. On delete the flagged ones are
' moved back into the workflow, stamped with the user who reverted them, and an ESI log entry is
' written. Request changes are submitted to Db before MyBase.Save, so they are stored even if the
' base save then fails.
Option Compare Text
Option Strict Off

Imports DataAccessLayer

Public Class MemberCoreActivityRequestProjectNIDExceptionLayer
    Inherits ObjectLayer(Of MemberCoreActivityRequestProjectNIDException)
    Implements IDisposable
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ''' <summary>
    ''' Only Insert and Delete touch requests; any other action goes straight to MyBase.Save, and
    ''' errors are rethrown unchanged.
    ''' </summary>
    Public Overrides Sub Save(ByVal Action As DataAccessLayer.ObjectControl)
        Try
            If Action = ObjectControl.Delete Then
                Dim _ID As Decimal = Me.PropertyObject.ID
                Dim _ProjectNIDException As New MemberCoreActivityRequestProjectNIDException
                ' The stored row is reloaded by ID to get its ProjectNID, which must happen before
                ' MyBase.Save removes it.
                _ProjectNIDException = Me.ReturnOne(Me.PropertyObject.ID)

                For Each _MemberCoreActivityRequest In (From x In Db.MemberCoreActivityRequests Where x.ProjectNID = _ProjectNIDException.ProjectNID).ToList
                    ' Only requests still flagged as exceptions and with no assigned MemberCore
                    ' are reverted; other requests on the same project are left alone.
                    If _MemberCoreActivityRequest.MW_ActivityRequestStatuseType = MW_ActivityRequestStatuseType.ProjectNIDException And _MemberCoreActivityRequest.MemberCore Is Nothing Then
                        ' A non-blank owner confirmation date sends the request to
                        ' ApproveRegraduatedOwnerToManager; a blank or whitespace date sends it
                        ' back to FirstRequest.
                        If Not String.IsNullOrWhiteSpace(_MemberCoreActivityRequest.DateConfirmFishOwner) Then
                            If _MemberCoreActivityRequest.MemberCore Is Nothing Then
                                _MemberCoreActivityRequest.MW_ActivityRequestStatuseType = MW_ActivityRequestStatuseType.ApproveRegraduatedOwnerToManager
                                ' For example, a confirmed request with zero candidates gets its
                                ' engineer request time reset to DateTime.Now, while one with
                                ' candidates keeps its old time.
                                If _MemberCoreActivityRequest.MemberCoreActivityCandidates.Count = 0 Then
                                    _MemberCoreActivityRequest.EngRequestDateTime = DateTime.Now
                                End If
                            Else
                                _MemberCoreActivityRequest.MW_ActivityRequestStatuseType = MW_ActivityRequestStatuseType.ClosedRequest
                            End If
                        Else
                            _MemberCoreActivityRequest.MW_ActivityRequestStatuseType = MW_ActivityRequestStatuseType.FirstRequest
                        End If
                        ' SysError is replaced, not appended, with a fixed note, today's date and
                        ' the current user's full name; the name part is empty if no UserAgents
                        ' row matches.
                        _MemberCoreActivityRequest.SysError = "حذف ازاستثناواحیادرخواست:" & GeneralObject.Today() & " " & Db.UserAgents.Where(Function(x) x.ID = Me.UserTableID).Select(Function(x) x.FullName).FirstOrDefault

                    End If
                Next
                Db.SubmitChanges()
                Dim _ESILog As New ESILogLayer(1, Me.UserTableID)
                With _ESILog.PropertyObject
                    .MW_ESILogType = MW_ESILogType.ActivityRequestProjectNIDException
                    .ToInfo = Nothing
                    ' The log stores the project's NID value, not its ID, looked up in
                    ' ProjectNIDs.
                    .BaseValue = Me.Db.ProjectNIDs.Where(Function(x) x.ID = _ProjectNIDException.ProjectNID).Select(Function(x) x.NID).FirstOrDefault
                    .FromInfo = Nothing
                    .EngTableName = "MemberCoreActivityRequestProjectNIDException"
                    .FrsTableName = "کدنوسازی خارج از طرح ارجاع"
                    .SysComment = "طرح ارجاع"
                    .UserInfo = Db.UserAgents.Where(Function(x) x.ID = Me.UserTableID).Select(Function(x) x.FullName).FirstOrDefault
                    .LogDateTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                End With
                _ESILog.Save(ObjectControl.Insert)
            End If

            If Action = ObjectControl.Insert Then
                ' Every request on this project without a MemberCore is flagged, whatever its
                ' current status.
                For Each _MemberCoreActivityRequest In (From x In Db.MemberCoreActivityRequests Where x.ProjectNID = Me.PropertyObject.ProjectNID And x.MemberCore.HasValue = False).ToList
                    _MemberCoreActivityRequest.MW_ActivityRequestStatuseType = MW_ActivityRequestStatuseType.ProjectNIDException
                    ' A null SysError is set to empty first so the note is added after any
                    ' existing text.
                    If _MemberCoreActivityRequest.SysError Is Nothing Then
                        _MemberCoreActivityRequest.SysError = ""
                    End If
                    _MemberCoreActivityRequest.SysError = _MemberCoreActivityRequest.SysError & " به لیست کد ها مستثنا اضافه شد "

                Next
                Db.SubmitChanges()
            End If
            MyBase.Save(Action)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The parameterless form passes 0 in the first slot, where the one-argument form passes the
    ''' user ID; the two-argument form passes i first and the user ID third.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "MemberCoreActivityRequestProjectNIDException")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreActivityRequestProjectNIDException")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreActivityRequestProjectNIDException", PUserID)
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' Sets the flag on every call; nothing is released here.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
