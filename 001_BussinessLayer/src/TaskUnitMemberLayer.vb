' Enforces the rules for members booking slots in task unit schedules, and numbers the bookings
' once their slots have closed. Save runs the insert checks first: slot capacity, a per-person
' window of consecutive days set by the unit's EntityCode, one booking taken per day, and the
' unit's MaxTakenCount per date. Only then does the base layer store the row, after which the
' schedule's AqCapacity goes up. An update is handled as a cancellation that marks the row
' inactive through SQL and lowers AqCapacity. SetNo later walks one unit's unnumbered bookings for
' a date in slot order, filling ScheduleNo and ListOfMobile for the caller, all through the Db
' context and PropertyObject inherited from ObjectLayer.
Option Compare Text
Imports DataAccessLayer
Public Class TaskUnitMemberLayer : Inherits ObjectLayer(Of DataAccessLayer.TaskUnitMember) : Implements IDisposable
    ''' <summary>
    ''' Insert checks happen before MyBase.Save, and the capacity increment happens after it, so a
    ''' rejected booking leaves both the row and AqCapacity untouched.
    ''' </summary>
    Public Overrides Sub Save(ByVal Action As DataAccessLayer.ObjectControl)
        Try
            If Action = ObjectControl.Insert Then
                Dim oSchedule As TaskUnitSchedule
                ' The taken date and time are stamped here, so they drive the later same-day check
                ' and SetNo's tie-break order.
                PropertyObject.TakenDate = Today()
                PropertyObject.TakenTime = GetSimpleTimeNow()
                oSchedule = Db.TaskUnitSchedules.Where(Function(x) x.ID = PropertyObject.TaskUnitSchedule).FirstOrDefault

                ' The schedule must exist, because it is read without a null check. A Nothing
                ' AqCapacity makes the comparison Nothing, which If treats as False. Example:
                ' Capacity 10 with AqCapacity 10 is rejected, while AqCapacity 9 passes.
                If oSchedule.AqCapacity >= oSchedule.Capacity Then
                    Throw New Exception("خطا متاسفانه ظرفیت این واحد در تاریخ و بازه زمانی مشخص شده تکمیل شده ساعت دیگری را انتخاب فرمایید")
                End If


                PropertyObject.BI_TaskUnit = Db.TaskUnitSchedules.Where(Function(x) x.ID = PropertyObject.TaskUnitSchedule).Select(Function(x) x.BI_TaskUnit).FirstOrDefault

                Dim _StartNo, _TaskUnit As Integer
                Dim MWScheduleDate, _EntityCode As String
                MWScheduleDate = Db.TaskUnitSchedules.Where(Function(x) x.ID = PropertyObject.TaskUnitSchedule).Select(Function(x) x.ScheduleDate).FirstOrDefault
                Dim oCommon As Common
                oCommon = New Common
                _StartNo = 0
                _EntityCode = Db.TaskUnitSchedules.Where(Function(x) x.ID = PropertyObject.TaskUnitSchedule).Select(Function(x) x.BI_TaskUnit1.EntityCode).FirstOrDefault
                _TaskUnit = Db.TaskUnitSchedules.Where(Function(x) x.ID = PropertyObject.TaskUnitSchedule).Select(Function(x) x.BI_TaskUnit).FirstOrDefault
                If Not String.IsNullOrWhiteSpace(_EntityCode) Then
                    ' EntityCode is converted implicitly to Integer, so it must be numeric or
                    ' blank. A blank value keeps _StartNo at 0, which limits the duplicate check
                    ' to the exact schedule.
                    _StartNo = _EntityCode.Trim
                End If
                Dim _CheckAddTaskUnit As Integer
                ' Without a MemberCore the person is identified by NationalCode. Otherwise the
                ' window and per-date checks match on MemberCore instead.
                If PropertyObject.MemberCore Is Nothing Then
                    Dim _Check As Integer = 0
                    If _StartNo > 0 Then
                        Dim _ListOfDate As List(Of String)
                        _ListOfDate = New List(Of String)
                        Dim _ScheduleDate As String
                        _ScheduleDate = Db.TaskUnitSchedules.Where(Function(x) x.ID = PropertyObject.TaskUnitSchedule).Select(Function(x) x.ScheduleDate).FirstOrDefault
                        _ListOfDate.Add(_ScheduleDate)
                        Dim _Day As Integer = 0
                        ' Builds the dates within _StartNo-1 days on each side of the schedule
                        ' date. Example: with _StartNo 3 and date D the list ends up as D, D+1,
                        ' D+2, D-2, D-1. With _StartNo 1 neither loop runs and only D remains.
                        For j = 1 To _StartNo - 1
                            _ListOfDate.Add(oCommon.AddDurationDate(_ScheduleDate, (_Day + j) * 24, Common.Duration.Hour, Common.DateType.Persian))
                        Next
                        _Day = 0
                        For j = _StartNo - 1 To 1 Step -1
                            _ListOfDate.Add(oCommon.AddDurationDate(_ScheduleDate, -1 * (_Day + j) * 24, Common.Duration.Hour, Common.DateType.Persian))
                        Next
                        ' Dates are compared as strings, so AddDurationDate must return the same
                        ' format as the stored ScheduleDate for Contains to match. Only active
                        ' bookings on the same unit count.
                        _Check = Db.TaskUnitMembers.Where(Function(x) x.MW_Validation = MW_ValidationValue.Active And _ListOfDate.Contains(x.TaskUnitSchedule1.ScheduleDate) And x.TaskUnitSchedule1.BI_TaskUnit = _TaskUnit And x.NationalCode = PropertyObject.NationalCode).Count()
                    Else
                        _Check = Db.TaskUnitMembers.Where(Function(x) x.MW_Validation = MW_ValidationValue.Active And x.TaskUnitSchedule = PropertyObject.TaskUnitSchedule And x.NationalCode = PropertyObject.NationalCode).Count()
                    End If
                    If _Check > 0 Then
                        Throw New Exception("خطا  برای " & _StartNo & " روز متوالی  تنها یک نوبت می توانید بگیرید")
                    Else
                        If _Check = 0 Then
                            ' Counts any active booking this person took today on any unit,
                            ' whatever its schedule date.
                            _Check = Db.TaskUnitMembers.Where(Function(x) x.MW_Validation = MW_ValidationValue.Active And x.TakenDate = Today() And x.NationalCode = PropertyObject.NationalCode).Count()
                            If _Check > 0 Then
                                Throw New Exception("خطا  برای " & _StartNo & " در روز جاری  تنها یک نوبت می توانید بگیرید")
                            End If
                        End If
                    End If
                    ' Counts the person's active bookings for this unit on the same schedule date,
                    ' for the MaxTakenCount limit below.
                    _CheckAddTaskUnit = Db.TaskUnitMembers.Where(Function(x) x.MW_Validation = MW_ValidationValue.Active And x.TaskUnitSchedule1.ScheduleDate = MWScheduleDate And x.BI_TaskUnit = PropertyObject.BI_TaskUnit And x.NationalCode = PropertyObject.NationalCode).Count()
                Else
                    Dim _Check As Integer = 0
                    If _StartNo > 0 Then
                        Dim _ListOfDate As List(Of String)
                        _ListOfDate = New List(Of String)
                        Dim _ScheduleDate As String
                        _ScheduleDate = Db.TaskUnitSchedules.Where(Function(x) x.ID = PropertyObject.TaskUnitSchedule).Select(Function(x) x.ScheduleDate).FirstOrDefault
                        _ListOfDate.Add(_ScheduleDate)
                        Dim _Day As Integer = 0
                        For j = 1 To _StartNo - 1
                            _ListOfDate.Add(oCommon.AddDurationDate(_ScheduleDate, (_Day + j) * 24, Common.Duration.Hour, Common.DateType.Persian))
                        Next
                        _Day = 0
                        For j = _StartNo - 1 To 1 Step -1
                            _ListOfDate.Add(oCommon.AddDurationDate(_ScheduleDate, -1 * (_Day + j) * 24, Common.Duration.Hour, Common.DateType.Persian))
                        Next
                        _Check = Db.TaskUnitMembers.Where(Function(x) x.MW_Validation = MW_ValidationValue.Active And _ListOfDate.Contains(x.TaskUnitSchedule1.ScheduleDate) And x.TaskUnitSchedule1.BI_TaskUnit = _TaskUnit And x.MemberCore = PropertyObject.MemberCore).Count()
                    Else
                        _Check = Db.TaskUnitMembers.Where(Function(x) x.MW_Validation = MW_ValidationValue.Active And x.TaskUnitSchedule = PropertyObject.TaskUnitSchedule And x.MemberCore = PropertyObject.MemberCore).Count()
                    End If
                    If _Check > 0 Then
                        Throw New Exception("خطا  برای " & _StartNo & " روز متوالی  تنها یک نوبت می توانید بگیرید")
                    Else
                        If _Check = 0 Then
                            Dim _CheckInSameDay As Integer
                            ' This same-day check matches on NationalCode even in the MemberCore
                            ' branch.
                            _CheckInSameDay = Db.TaskUnitMembers.Where(Function(x) x.MW_Validation = MW_ValidationValue.Active And x.TakenDate = Today() And x.NationalCode = PropertyObject.NationalCode).Count()
                            If _CheckInSameDay > 0 Then
                                Throw New Exception("خطا  برای " & _StartNo & " در روز جاری  تنها یک نوبت می توانید بگیرید")
                            End If
                        End If
                    End If
                    _CheckAddTaskUnit = Db.TaskUnitMembers.Where(Function(x) x.MW_Validation = MW_ValidationValue.Active And x.TaskUnitSchedule1.ScheduleDate = MWScheduleDate And x.BI_TaskUnit = PropertyObject.BI_TaskUnit And x.MemberCore = PropertyObject.MemberCore).Count()
                End If
                Dim _MaxTakenCount As Integer?
                _MaxTakenCount = Db.BI_TaskUnits.Where(Function(x) x.ID = PropertyObject.BI_TaskUnit).Select(Function(x) x.MaxTakenCount).FirstOrDefault
                ' A Nothing MaxTakenCount makes the comparison Nothing, so no limit applies. A
                ' value of 0 rejects every insert, because 0 >= 0.
                If _CheckAddTaskUnit >= _MaxTakenCount Then
                    Throw New Exception("خطا  حداکثرتعداد مجاز نوبت را برای تاریخ مشخص شده اخذ نموده اید")
                End If
            End If
            ' An update is treated as a cancellation. It never reaches MyBase.Save, so other
            ' changed fields on PropertyObject are not stored by this path.
            If Action = ObjectControl.Update Then
                ' A booking that SetNo has already numbered cannot be cancelled. A Nothing
                ' ScheduleNo compares as Nothing and passes.
                If Db.TaskUnitMembers.Where(Function(x) x.ID = PropertyObject.ID).Select(Function(x) x.ScheduleNo).FirstOrDefault > 0 Then
                    Throw New Exception("خطا این نوبت شماره گرفته شده و امکان لغو نمی باشد")
                End If
                ' Cancelling an already inactive booking returns early, so AqCapacity is never
                ' decremented twice for one booking.
                If Db.TaskUnitMembers.Where(Function(x) x.ID = PropertyObject.ID).Select(Function(x) x.MW_Validation).FirstOrDefault = MW_ValidationValue.NoneActive Then
                    Exit Sub
                End If
                ' Sets MW_Validation to 2 and stamps EndTakenDate with today's date and time,
                ' written directly through SQL rather than through the tracked entity.
                ExecuteScaller("Update TaskUnitMember set MW_Validation=2,EndTakenDate='" & Today() & " " & GetSimpleTimeNow() & "'  where ID=" & PropertyObject.ID)
                Dim oTSchedule As TaskUnitSchedule
                ' The schedule is loaded through the tracked context so that the decrement below
                ' is saved by SubmitChanges. A Nothing AqCapacity is first set to 0, so a
                ' cancellation can take it to -1.
                oTSchedule = Db.TaskUnitMembers.Where(Function(x) x.ID = PropertyObject.ID).Select(Function(x) x.TaskUnitSchedule1).FirstOrDefault
                If oTSchedule.AqCapacity Is Nothing Then
                    oTSchedule.AqCapacity = 0
                End If
                oTSchedule.AqCapacity = oTSchedule.AqCapacity - 1

                Db.SubmitChanges()
            Else
                MyBase.Save(Action)
                ' After a successful insert the schedule's taken count rises by one, starting from
                ' 0 when it is Nothing. This is the counterpart of the decrement on cancellation.
                If Action = ObjectControl.Insert Then
                    Dim ot As TaskUnitSchedule
                    ot = Db.TaskUnitSchedules.Where(Function(x) x.ID = PropertyObject.TaskUnitSchedule).FirstOrDefault
                    If ot.AqCapacity Is Nothing Then
                        ot.AqCapacity = 0
                    End If
                    ot.AqCapacity = ot.AqCapacity + 1
                    Db.SubmitChanges()
                End If

            End If
        Catch ex As Exception
            ' Rethrows the original exception unchanged, so callers receive the rule messages
            ' above.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Filled by SetNo with the numbered bookings that have a usable mobile number in Extra_Mobile.
    ''' It is reset on every call.
    ''' </summary>
    Public ListOfMobile As List(Of DataAccessLayer.TaskUnitMember)
    ''' <summary>
    ''' Numbers the active bookings of unit pBI_TaskUnit on schedule date pDate. This only runs once
    ''' no numbering exists yet and every unnumbered slot for that date has ended.
    ''' </summary>
    Public Sub SetNo(ByVal pBI_TaskUnit As Integer, ByVal pDate As String)
        Try
            Dim MWScheduleDate As String
            ListOfMobile = New List(Of TaskUnitMember)
            ' The current date and time as a string, compared against EndDateTime as a string.
            MWScheduleDate = Today() & " " & GetSimpleTimeNow()

            Dim _Start As Integer
            For Each item In Db.BI_TaskUnits.Where(Function(x) x.MW_Validation = MW_ValidationValue.Active And x.ID = pBI_TaskUnit).ToList
                _Start = item.StartNo
                ' Refuses a second numbering run for the same unit and date once any active
                ' booking there holds a ScheduleNo.
                If Db.TaskUnitMembers.Where(Function(x) x.BI_TaskUnit = item.ID And x.MW_Validation = MW_ValidationValue.Active And x.ScheduleNo.HasValue And x.TaskUnitSchedule1.ScheduleDate = pDate).Count() > 0 Then
                    Throw New Exception("خطا: برای این لیست قبلا شماره گذاری صورت پذیرفته است")
                End If
                ' Refuses while any unnumbered active booking belongs to a slot that ends later
                ' than now. A slot ending exactly at the current string falls into neither this
                ' query nor the loop below.
                If Db.TaskUnitMembers.Where(Function(x) x.BI_TaskUnit = item.ID And x.TaskUnitSchedule1.EndDateTime > MWScheduleDate And x.MW_Validation = MW_ValidationValue.Active And x.ScheduleNo.HasValue = False And x.TaskUnitSchedule1.ScheduleDate = pDate).OrderBy(Function(c) c.TaskUnitSchedule1.StartTime & " " & c.TaskUnitSchedule1.EndTime).ThenBy(Function(x) x.MemberCore).Count() > 0 Then
                    Throw New Exception("خطا: مهلت نوبت دهی به پایان نرسیده است")
                End If

                ' Order is slot start and end text, then MemberCore, then TakenDate, then
                ' TakenTime, so that earlier slots and earlier bookers receive lower numbers.
                For Each item2 As TaskUnitMember In Db.TaskUnitMembers.Where(Function(x) x.BI_TaskUnit = item.ID And x.TaskUnitSchedule1.EndDateTime < MWScheduleDate And x.MW_Validation = MW_ValidationValue.Active And x.ScheduleNo.HasValue = False And x.TaskUnitSchedule1.ScheduleDate = pDate).OrderBy(Function(c) c.TaskUnitSchedule1.StartTime & " " & c.TaskUnitSchedule1.EndTime).ThenBy(Function(x) x.MemberCore).ThenBy(Function(x) x.TakenDate).ThenBy(Function(x) x.TakenTime).ToList
                    ' Numbers run consecutively from the unit's StartNo. Example: with StartNo 101
                    ' and three bookings, they get 101, 102 and 103.
                    item2.ScheduleNo = _Start
                    ' A member's mobile comes from MemberCoreInfos, and a guest's comes from the
                    ' booking's MobileNo. Bookings without a number are still numbered but are
                    ' left out of ListOfMobile.
                    If item2.MemberCore.HasValue Then
                        Dim _MemberCoreNumber As String
                        _MemberCoreNumber = Db.MemberCoreInfos.Where(Function(x) x.MemberCore = item2.MemberCore).Select(Function(x) x.Mobile).FirstOrDefault
                        If Not String.IsNullOrWhiteSpace(_MemberCoreNumber) Then
                            item2.Extra_Mobile = _MemberCoreNumber
                            ListOfMobile.Add(item2)
                        End If
                    Else
                        If Not String.IsNullOrWhiteSpace(item2.MobileNo) Then
                            item2.Extra_Mobile = item2.MobileNo
                            ListOfMobile.Add(item2)
                        End If
                    End If
                    _Start = _Start + 1
                Next
            Next
            ' One SubmitChanges stores every ScheduleNo and Extra_Mobile assigned above together.
            Db.SubmitChanges()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Each constructor passes the name "TaskUnitMember" to ObjectLayer. The parameterless one
    ''' passes 0 as the user id.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "TaskUnitMember")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TaskUnitMember")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TaskUnitMember", PUserID)
    End Sub
#Region "IDisposable Support"
    ''' <summary>
    ''' Makes repeated Dispose calls no-ops. No resources are released in Dispose(disposing).
    ''' </summary>
    Private disposedValue As Boolean = False ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If


        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Suppresses finalization after disposing, although the class declares no finalizer.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
