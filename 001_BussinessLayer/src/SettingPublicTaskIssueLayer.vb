' Finds the validated public task issue setting for a project, member task and member course,
' preferring a row tied to that project and falling back to a row with no project. Member course
' narrows the match only for member tasks below 3. The constructors bind the base layer to the
' "SettingPublicTaskIssue" table, and Dispose only sets a flag.
Option Compare Text

Public Class SettingPublicTaskIssueLayer
    Inherits ObjectLayer(Of DataAccessLayer.SettingPublicTaskIssue)
    Implements IDisposable

    Private disposedValue As Boolean = False

    ''' <summary>
    ''' Returns Nothing when no row matches. Example: project 5, task 2, course 7 first looks for a
    ''' row with project 5, task 2 and course 7, then for a row with no project, task 2 and course
    ''' 7. If pMW_MemberTask is Nothing, the comparison with 3 yields Nothing, so the task-only
    ''' branch runs.
    ''' </summary>
    Public Function CheckExistInPublicIssue(pProjectNID As Decimal?, pMW_MemberTask As Integer?, pMW_MemberCourse As Integer?) As DataAccessLayer.SettingPublicTaskIssue
        Try
            If Db.SettingPublicTaskIssues.Count = 0 Then
                Return Nothing
            End If
            ' Without a project, only the project-less default rows can match.
            If Not pProjectNID.HasValue Then
                If pMW_MemberTask < 3 Then
                    Return Db.SettingPublicTaskIssues.Where(Function(x) x.ProjectNID.HasValue = False And x.MW_Validation = 1 And x.MW_MemberCourse = pMW_MemberCourse And x.MW_MemberTask = pMW_MemberTask).FirstOrDefault
                Else
                    Return Db.SettingPublicTaskIssues.Where(Function(x) x.ProjectNID.HasValue = False And x.MW_Validation = 1 And x.MW_MemberTask = pMW_MemberTask).FirstOrDefault
                End If
            End If

            Dim mResult As DataAccessLayer.SettingPublicTaskIssue
            If pMW_MemberTask < 3 Then
                mResult = Db.SettingPublicTaskIssues.Where(Function(x) x.ProjectNID = pProjectNID And x.MW_Validation = 1 And x.MW_MemberCourse = pMW_MemberCourse And x.MW_MemberTask = pMW_MemberTask).FirstOrDefault
            Else
                mResult = Db.SettingPublicTaskIssues.Where(Function(x) x.ProjectNID = pProjectNID And x.MW_Validation = 1 And x.MW_MemberTask = pMW_MemberTask).FirstOrDefault
            End If
            ' The project-specific row takes priority, and the project-less row is used only when
            ' none is found.
            If mResult Is Nothing Then
                If pMW_MemberTask < 3 Then
                    mResult = Db.SettingPublicTaskIssues.Where(Function(x) x.ProjectNID.HasValue = False And x.MW_Validation = 1 And x.MW_MemberCourse = pMW_MemberCourse And x.MW_MemberTask = pMW_MemberTask).FirstOrDefault
                Else
                    mResult = Db.SettingPublicTaskIssues.Where(Function(x) x.ProjectNID.HasValue = False And x.MW_Validation = 1 And x.MW_MemberTask = pMW_MemberTask).FirstOrDefault
                End If
            End If
            Return mResult
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub New()
        MyBase.New(0, "SettingPublicTaskIssue")
    End Sub

    Public Sub New(PUserID As Integer)
        MyBase.New(PUserID, "SettingPublicTaskIssue")
    End Sub

    Public Sub New(i As Integer, PUserID As Integer)
        MyBase.New(i, "SettingPublicTaskIssue", PUserID)
    End Sub

    ''' <summary>
    ''' No resources are held, so disposing only marks the instance as disposed.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
