' Validates and stores agent records that link a member core to a project NID, and retires them.
' Save may first turn an Update into an Insert. For inserts it runs a chain of Db queries that
' throw when a rule fails, unless the project has an active exception entry (HasConfirmed). It
' then deactivates the project's current active agent, writes the new agent onto the ProjectNID
' row, and passes the record to the base ObjectLayer save. Delete, and any Update left as Update,
' go through DeleteAction, which reloads the record, marks it inactive, clears the ProjectNID
' agent fields and writes an ESILog entry.
Option Compare Text
Imports DataAccessLayer
Public Class MemberCoreActivityAgentLayer : Inherits ObjectLayer(Of MemberCoreActivityAgent) : Implements IDisposable
    Public Overrides Sub Save(ByVal Action As ObjectControl)
        Try
            ' Only Update requests are checked here. A MemberCore of 0 is set to Nothing so that
            ' HasValue is false and the stored-value lookup is skipped.
            If Action = ObjectControl.Update Then
                If PropertyObject.MemberCore = 0 Then PropertyObject.MemberCore = Nothing
                If PropertyObject.MemberCore.HasValue Then
                    ' Reads the MemberCore already stored under this ID. When it is greater than
                    ' zero, the request is handled as an Insert, so every insert rule below runs
                    ' against it.
                    Dim tmpValue = (From x In Db.MemberCoreActivityAgents
                                    Where x.ID = PropertyObject.ID
                                    Select x.MemberCore).FirstOrDefault

                    If tmpValue > 0 Then Action = ObjectControl.Insert
                End If
            End If
            If Action = ObjectControl.Insert Then
                Dim HasConfirmed As Boolean = False

                ' HasConfirmed is set when an active ExceptionProjectNIDs row of exception type 7
                ' matches this project. Most rule checks below throw only while HasConfirmed is
                ' False.
                Dim ProjectNIDConfirmed = From x In Db.ExceptionProjectNIDs
                                          Where x.MW_ExceptionType = Convert.ToInt16(7) And
                                          x.MW_Validation = MW_ValidationValue.Active And
                                          x.ProjectNID = Convert.ToDecimal(PropertyObject.ProjectNID)
                If ProjectNIDConfirmed.Count > 0 Then HasConfirmed = True
                ' The new record is always stored active, whatever value the caller supplied.
                PropertyObject.MW_Validation = MW_ValidationValue.Active
                Dim tmpMemberTask = From x In Db.MemberCoreActivities
                                    Where x.ProjectNID = PropertyObject.ProjectNID And
                                    x.MW_MemberTask = 3 'مهندس ناظر
                                    Select tmpID = x.ID
                If tmpMemberTask.FirstOrDefault = 0 Then
                    Dim tmpConfirm = From x In Db.MemberCoreConfirmNIDs
                                     Where x.ProjectNID = PropertyObject.ProjectNID And
                                     x.MW_MemberCoreConfirmType = 1
                                     Select tmpID = x.ID
                    If tmpConfirm.FirstOrDefault = 0 Then
                        If Not HasConfirmed Then Throw New Exception("مجری برای این بنا انتخاب نشده یا تایید نشده است")


                    End If
                End If
                Dim ID As Decimal = PropertyObject.MemberCore
                ' This national code is also used by the duplicate-person check further down,
                ' after the type-1 rewrite below.
                Dim tmpmcNationalCode = (From x In Db.MemberCoreInfos
                                         Where x.MemberCore = Convert.ToDecimal(ID)
                                         Select x.NationalCode).FirstOrDefault
                Dim tmpReturn = (From x In Db.MemberCores
                                 Where x.ID = ID
                                 Select x.MW_MemberCoreType).FirstOrDefault
                If tmpReturn = 1 Then
                    If String.IsNullOrWhiteSpace(tmpmcNationalCode) OrElse tmpmcNationalCode = "00000-1" OrElse tmpmcNationalCode.Length <= 8 Then tmpmcNationalCode = "-1"
                    Dim tmpMemberCoreType = (From x In Db.MemberCoreInfos
                                             Where x.NationalCode = tmpmcNationalCode And
                                             (x.MemberCore1.MW_MemberCoreType = 2) And
                                             (x.MemberCore1.MW_Validation = MW_ValidationValue.Active)
                                             Select x.MemberCore).FirstOrDefault
                    If tmpMemberCoreType > 0 Then
                    End If

                End If

                ' Refuses a member core that is already the active agent of a different project.
                ' The second query finds that project's NID and appends it to the message.
                Dim tmpPropertyObjectProjectNID = From x In Db.MemberCoreActivityAgents
                                                  Where x.ID <> PropertyObject.ID And
                                                  x.MW_Validation = MW_ValidationValue.Active And
                                                  x.ProjectNID <> PropertyObject.ProjectNID And
                                                  x.MemberCore = PropertyObject.MemberCore
                If tmpPropertyObjectProjectNID.Count > 0 Then
                    If Not HasConfirmed Then
                        Dim tmpValue = (From x In Db.MemberCoreActivityAgents
                                        Where x.MW_Validation = MW_ValidationValue.Active And
                                        x.ProjectNID <> PropertyObject.ProjectNID And
                                        x.MemberCore = PropertyObject.MemberCore
                                        Select x.ProjectNID1.NID).FirstOrDefault
                        Throw New Exception("این عضو قبلا نماینده مجری برای بنای دیگری انتخاب شده است" & vbNewLine & tmpValue)

                    End If
                End If


                ' Refuses a second active record, under another ID, for the same member core on
                ' this same project.
                Dim tmpPropertyObject = From x In Db.MemberCoreActivityAgents
                                        Where x.ID <> PropertyObject.ID And
                                        x.MW_Validation = MW_ValidationValue.Active And
                                        x.ProjectNID = PropertyObject.ProjectNID And
                                        x.MemberCore = PropertyObject.MemberCore
                If tmpPropertyObject.Count > 0 Then
                    If Not HasConfirmed Then Throw New Exception("این عضو قبلا نماینده مجری برای همین بنا انتخاب شده است")
                End If

                If Not String.IsNullOrWhiteSpace(tmpmcNationalCode) Then


                    ' Only 10-character codes are cross-checked. This catches the same person
                    ' registered under another member core. Each agent's code comes from the first
                    ' MemberCoreInfos row of its member core.
                    If tmpmcNationalCode.Length = 10 Then
                        Dim tmpPropertyObjectNot = From x In Db.MemberCoreActivityAgents
                                                   Where x.ID <> PropertyObject.ID And
                                                   x.MW_Validation = MW_ValidationValue.Active And
                                                   x.ProjectNID <> PropertyObject.ProjectNID And
                                                   x.MemberCore1.MemberCoreInfos.FirstOrDefault.NationalCode = tmpmcNationalCode
                        If tmpPropertyObjectNot.Count > 0 Then
                            If Not HasConfirmed Then
                                Dim tmpValue = (From x In Db.MemberCoreActivityAgents
                                                Where x.MW_Validation = MW_ValidationValue.Active And
                                                x.ProjectNID <> PropertyObject.ProjectNID And
                                                x.MemberCore1.MemberCoreInfos.FirstOrDefault.NationalCode = tmpmcNationalCode
                                                Select x.ProjectNID1.NID).FirstOrDefault
                                Throw New Exception("این عضو قبلا نماینده مجری برای بنای دیگری انتخاب شده است" & vbNewLine & tmpValue)
                            End If
                        End If
                    End If
                End If

                ' Refuses the member core when it already has a MemberCoreActivities row on this
                ' project with MW_MemberTaskToShow = 1.
                Dim tmpPropertyObjectMemberTask = From x In Db.MemberCoreActivities
                                                  Where x.ProjectNID = PropertyObject.ProjectNID And
                                                  x.MW_MemberTaskToShow = 1 And
                                                  x.MemberCore = PropertyObject.MemberCore
                                                  Select tmpID = x.ID
                If tmpPropertyObjectMemberTask.FirstOrDefault > 0 Then
                    If Not HasConfirmed Then Throw New Exception("این عضو مهندس ناظر همین بنا بوده و امکان ثبت بعنوان نماینده وجود ندارد")


                End If

                ' Only the first active agent found for this project is deactivated, with modifier
                ' and date stamped. The project's agent fields are cleared and a Delete log is
                ' queued. All of this is submitted before the new record is saved.
                Dim tmpPropertyObjectAvailable = From x In Db.MemberCoreActivityAgents
                                                 Where x.MW_Validation = MW_ValidationValue.Active And
                                                 x.ProjectNID = PropertyObject.ProjectNID
                If tmpPropertyObjectAvailable.Count > 0 Then
                    Dim tmpValueAvailable = (From x In Db.MemberCoreActivityAgents
                                             Where x.MW_Validation = MW_ValidationValue.Active And
                                             x.ProjectNID = PropertyObject.ProjectNID).FirstOrDefault
                    tmpValueAvailable.MW_Validation = MW_ValidationValue.NoneActive
                    tmpValueAvailable.Modifier = UserTableID
                    tmpValueAvailable.ModifiedDate = GeneralObject.Today()

                    Dim tmpProjectNID = (From x In Db.ProjectNIDs
                                         Where x.ID = tmpValueAvailable.ProjectNID).FirstOrDefault
                    If tmpProjectNID IsNot Nothing Then
                        tmpProjectNID.MemberCoreAgent = Nothing

                        tmpProjectNID.MemberCoreAgentDateTime = Nothing
                        tmpProjectNID.MemberCoreAgentUser = Nothing
                        Dim tmpESILog As New ESILog
                        tmpESILog.BaseValue = tmpProjectNID.NID
                        tmpESILog.EngTableName = "MemberCoreActivityAgent"
                        tmpESILog.FrsTableName = "نماینده مجری"
                        ' LogDateTime is text: today's date, a space, then the simple current
                        ' time.
                        tmpESILog.LogDateTime = GeneralObject.Today() & " " & GetSimpleTimeNow()
                        tmpESILog.MW_ESILogType = DataAccessLayer.MW_ESILogTypeValue.Delete
                        tmpESILog.FromInfo = (From x In Db.MemberCores
                                              Where x.ID = tmpValueAvailable.MemberCore
                                              Select x.Description).FirstOrDefault
                        ' ToInfo and IP are left empty. FromInfo holds the Description of the
                        ' member core being replaced.
                        tmpESILog.ToInfo = ""
                        tmpESILog.UserInfo = (From x In Db.UserAgents
                                              Where x.ID = UserTableID
                                              Select x.FullName).FirstOrDefault
                        tmpESILog.SysComment = "حذف نماینده مجری"
                        tmpESILog.IP = ""
                        Db.ESILogs.InsertOnSubmit(tmpESILog)
                    End If

                    Db.SubmitChanges()
                End If
                ' After any earlier agent is cleared, the ProjectNID row is pointed at the new
                ' member core and stamped with the date-time and the current user's full name.
                If PropertyObject.ProjectNID IsNot Nothing Then
                    Dim NIDValue = (From x In Db.ProjectNIDs
                                    Where x.ID = PropertyObject.ProjectNID).FirstOrDefault
                    NIDValue.MemberCoreAgent = PropertyObject.MemberCore
                    NIDValue.MemberCoreAgentDateTime = GeneralObject.Today() & " " & GetSimpleTimeNow()
                    NIDValue.MemberCoreAgentUser = (From x In Db.UserAgents
                                                    Where x.ID = UserTableID
                                                    Select x.FullName).FirstOrDefault
                    Db.SubmitChanges()
                End If
            End If
            ' Delete, and any Update that was not turned into an Insert, both go to DeleteAction.
            ' Only Insert, or another action, reaches MyBase.Save with the action unchanged.
            If Action = ObjectControl.Delete Then
                DeleteAction(PropertyObject.ID)
            Else
                If Action = ObjectControl.Update Then
                    DeleteAction(PropertyObject.ID)
                Else
                    MyBase.Save(Action)
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Retires the record: it checks the record is still active, optionally blocks on an active
    ''' task-3 activity, saves it inactive, then clears the project's agent fields and logs the
    ''' removal.
    ''' </summary>
    Private Sub DeleteAction(ByVal decimalID)
        Try
            ' The delete letter fields are captured before GetOne and written back after it. This
            ' keeps the caller's values as the ones saved and logged.
            Dim tmpDeleteLetterNo = Me.PropertyObject.DeleteLetterNo
            Dim tmpDeleteLetterComment = Me.PropertyObject.DeleteLetterComment
            Me.GetOne(Me.PropertyObject.ID)

            ' A record that is already inactive cannot be retired again; the second attempt
            ' throws.
            If Me.PropertyObject.MW_Validation = MW_ValidationValue.NoneActive Then
                Throw New Exception("این مورد قبلا فاقداعتبار و یا حذف شده است")
            End If

            ' The first AgentSettings row decides whether deletion is blocked. When its flag is
            ' True, any task-3 activity on the project whose status is not 2 prevents the delete.
            If Db.AgentSettings.FirstOrDefault.MemberCoreActivityAgentWithOutAgent = True Then
                Dim tmpProjectMWAgent = From x In Db.MemberCoreActivities
                                        Where x.ProjectNID = PropertyObject.ProjectNID And
                                        x.MW_MemberTask = 3 And
                                        x.MW_Activitystatuse <> 2
                If tmpProjectMWAgent.Count > 0 Then
                    Throw New Exception("دارای مجری می باشد و امکان حذف نمی باشد")

                End If
            End If
            Me.PropertyObject.MW_Validation = MW_ValidationValue.NoneActive
            Me.PropertyObject.DeleteLetterNo = tmpDeleteLetterNo
            Me.PropertyObject.DeleteLetterComment = tmpDeleteLetterComment
            ' The inactive record is saved as an Update through the base class. The project row is
            ' changed and the log submitted separately afterwards.
            MyBase.Save(ObjectControl.Update)
            Dim NIDValue = (From x In Db.ProjectNIDs
                            Where x.ID = PropertyObject.ProjectNID).FirstOrDefault
            If NIDValue IsNot Nothing Then

                NIDValue.MemberCoreAgent = Nothing
                NIDValue.MemberCoreAgentDateTime = Nothing
                NIDValue.MemberCoreAgentUser = Nothing
                Dim tmpESILog As New ESILog
                tmpESILog.BaseValue = NIDValue.NID
                tmpESILog.EngTableName = "MemberCoreActivityAgent"
                tmpESILog.FrsTableName = "نماینده مجری"
                tmpESILog.LogDateTime = GeneralObject.Today() & " " & GetSimpleTimeNow()
                tmpESILog.MW_ESILogType = DataAccessLayer.MW_ESILogTypeValue.Delete
                tmpESILog.FromInfo = (From x In Db.MemberCores
                                      Where x.ID = PropertyObject.MemberCore
                                      Select x.Description).FirstOrDefault
                tmpESILog.ToInfo = ""
                tmpESILog.UserInfo = (From x In Db.UserAgents
                                      Where x.ID = UserTableID
                                      Select x.FullName).FirstOrDefault
                ' SysComment carries the delete letter number and comment captured at the start,
                ' so the log records why the agent was removed.
                tmpESILog.SysComment = "حذف نماینده مجری شماره نامه:" & tmpDeleteLetterNo & " توضیح:" & tmpDeleteLetterComment
                tmpESILog.IP = ""
                Db.ESILogs.InsertOnSubmit(tmpESILog)
                Db.SubmitChanges()
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
#Region " IDisposable Support "
    ''' <summary>
    ''' Lets the Dispose body run once. No resources are released in it.
    ''' </summary>
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ''' <summary>
    ''' Every constructor passes the table name "MemberCoreActivityAgent" to ObjectLayer. The
    ''' parameterless form passes 0 as the first argument.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "MemberCoreActivityAgent")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreActivityAgent")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreActivityAgent", PUserID)
    End Sub

    'IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub


    ''' <summary>
    ''' Calls Dispose(True), then suppresses finalization because cleanup has already run.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
