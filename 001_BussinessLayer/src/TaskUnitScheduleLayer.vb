' Saves schedule slots for a task unit through the generic ObjectLayer base. On insert, Save
' requires start and end times, normalizes them, and rejects a slot that overlaps an active slot
' of the same unit and date. Inserts and updates then fill default times and the derived English
' date before the base Save runs. Deletes never reach the base Save: they mark the row inactive
' instead.
Option Compare Text
Imports DataAccessLayer
Imports System.Linq.Dynamic
Public Class TaskUnitScheduleLayer
    Inherits ObjectLayer(Of DataAccessLayer.TaskUnitSchedule)
    Implements IDisposable

    Public Overrides Sub Save(ByVal Action As DataAccessLayer.ObjectControl)
        Try
            Dim Com As New Common
            If Action = ObjectControl.Insert Then
                ' Every new slot starts active with zero AqCapacity, whatever the caller set.
                PropertyObject.MW_Validation = MW_ValidationValue.Active
                PropertyObject.AqCapacity = 0
                If String.IsNullOrEmpty(PropertyObject.StartTime) Then
                    Throw New Exception("ساعت شروع الزامی می باشد")
                End If
                If String.IsNullOrEmpty(PropertyObject.EndTime) Then
                    Throw New Exception("ساعت پایان الزامی می باشد")
                End If

                PropertyObject.StartTime = GeneralObject.FormatTime(PropertyObject.StartTime)
                PropertyObject.EndTime = GeneralObject.FormatTime(PropertyObject.EndTime)


                ' Any existing, not deleted slot of the same unit and date that overlaps the new
                ' start–end range blocks the add. The strings are compared after formatting.
                Dim _TestTaskUnitSchedule = (From x In Db.TaskUnitSchedules Where x.BI_TaskUnit = PropertyObject.BI_TaskUnit And x.ScheduleDate = PropertyObject.ScheduleDate And x.MW_Validation <> MW_ValidationValue.NoneActive And x.StartTime < PropertyObject.EndTime And x.EndTime > PropertyObject.StartTime).FirstOrDefault

                ' Worked example: an existing slot of 10:00–12:00 blocks a new slot of 11:00–13:00
                ' (10:00 < 13:00 and 12:00 > 11:00). An adjacent slot of 12:00–13:00 passes,
                ' because 12:00 > 12:00 is false.
                If Not _TestTaskUnitSchedule Is Nothing Then
                    Throw New Exception("بدلیل وجود تداخل با بازه زمانی تعریف شده قبلی ذیل امکان ثبت وجود ندارد " & _TestTaskUnitSchedule.ScheduleDate & " " & _TestTaskUnitSchedule.StartTime & "-" & _TestTaskUnitSchedule.EndTime)
                End If

            End If

            ' Inserts have already thrown on blank times, so the 00:00–23:59 full-day defaults
            ' only take effect on updates.
            If Action <> ObjectControl.Delete Then
                If String.IsNullOrWhiteSpace(PropertyObject.StartTime) Then PropertyObject.StartTime = "00:00"
                If String.IsNullOrWhiteSpace(PropertyObject.EndTime) Then PropertyObject.EndTime = "23:59"
                PropertyObject.EngStartDate = Com.GetEnglishDate(PropertyObject.ScheduleDate)
                ' Formatting runs again here so that defaulted and updated times get the same form
                ' as inserted ones.
                PropertyObject.StartTime = GeneralObject.FormatTime(PropertyObject.StartTime)
                PropertyObject.EndTime = GeneralObject.FormatTime(PropertyObject.EndTime)
            End If

            ' The delete is soft: the row is marked NoneActive, so the overlap query above no
            ' longer sees it. The modifier and date are recorded.
            If Action = ObjectControl.Delete Then
                Db = New DataAccessLayer.DataModelDataContext
                Dim _TaskUnitSchedule = (From x In Db.TaskUnitSchedules Where x.ID = PropertyObject.ID).FirstOrDefault
                _TaskUnitSchedule.MW_Validation = MW_ValidationValue.NoneActive
                _TaskUnitSchedule.ModifiedDate = GeneralObject.Today
                _TaskUnitSchedule.Modifier = Me.UserTableID
                Db.SubmitChanges()
            Else
                MyBase.Save(Action)
            End If
        Catch ex As Exception
            Throw
        End Try


    End Sub


#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' When no user ID is given, the base receives 0.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "TaskUnitSchedule")
    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TaskUnitSchedule")
    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TaskUnitSchedule", PUserID)
    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region
End Class
