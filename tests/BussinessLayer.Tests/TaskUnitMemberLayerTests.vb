Imports BussinessLayer
Imports DataAccessLayer

Public Class TaskUnitMemberLayerTests
    Public Sub New()
        TestDatabase.Open()
        TestDatabase.Lookup("MW_Validation", 1)
        TestDatabase.Lookup("MW_Validation", 2)
    End Sub

    ''' <summary>A new unit (EntityCode: days a person may book only once) with one slot a day from tomorrow.</summary>
    Private Function AddSchedules(ByVal pEntityCode As String, ByVal pDays As Integer) As List(Of TaskUnitSchedule)
        Dim db As New DataModelDataContext()
        Dim unit As New BI_TaskUnit With {.Description = "واحد " & TestDatabase.UniqueText(), .EntityCode = pEntityCode, .MW_Validation = 1, .StartNo = 1}
        db.BI_TaskUnits.InsertOnSubmit(unit)
        Dim c As New Common
        Dim list As New List(Of TaskUnitSchedule)
        For i = 1 To pDays
            Dim s As New TaskUnitSchedule With {.BI_TaskUnit1 = unit, .ScheduleDate = c.PersianDate(Now.Date.AddDays(i)), .Capacity = 1, .AqCapacity = 0, .MW_Validation = 1}
            db.TaskUnitSchedules.InsertOnSubmit(s)
            list.Add(s)
        Next
        db.SubmitChanges()
        Return list
    End Function

    Private Function Book(ByVal pSchedule As TaskUnitSchedule, ByVal pNationalCode As String) As TaskUnitMember
        Dim layer As New TaskUnitMemberLayer(1)
        With layer.PropertyObject
            .TaskUnitSchedule = pSchedule.ID
            .NationalCode = pNationalCode
            .FullName = "متقاضی " & pNationalCode
            .MW_Validation = 1
        End With
        layer.Save(ObjectControl.Insert)
        Return layer.PropertyObject
    End Function

    Private Function Reload(ByVal pSchedule As TaskUnitSchedule) As TaskUnitSchedule
        Return New DataModelDataContext().TaskUnitSchedules.Single(Function(x) x.ID = pSchedule.ID)
    End Function

    <Fact>
    Public Sub ABookingTakesTheSlotsCapacityAndItsCancellationGivesItBack()
        Dim slot = AddSchedules("", 1)(0)
        Dim booking = Book(slot, TestDatabase.UniqueText())
        Assert.Equal(1, Reload(slot).AqCapacity)
        Assert.Equal(GeneralObject.Today(), booking.TakenDate)
        Dim ex = Assert.Throws(Of Exception)(Sub() Book(slot, TestDatabase.UniqueText()))
        Assert.Contains("ظرفیت", ex.Message)

        Dim cancel As New TaskUnitMemberLayer(1)
        cancel.PropertyObject.ID = booking.ID
        cancel.Save(ObjectControl.Update)
        Assert.Equal(0, Reload(slot).AqCapacity)
        Assert.Equal(CShort(2), New TaskUnitMemberLayer(1).ReturnOne(booking.ID).MW_Validation)
    End Sub

    <Fact>
    Public Sub APersonBooksOnceADayAndNotTheSameUnitOnTheNextDayWithinItsWindow()
        Dim slots = AddSchedules("2", 2)
        Dim person = TestDatabase.UniqueText()
        Book(slots(0), person)
        Dim sameDay = Assert.Throws(Of Exception)(Sub() Book(AddSchedules("", 1)(0), person))
        Assert.Contains("در روز جاری", sameDay.Message)
        Dim cancel As New DataModelDataContext()
        ' The same-day rule would refuse any second booking today, so the first is moved to yesterday.
        cancel.ExecuteCommand("update TaskUnitMember set TakenDate={0} where NationalCode={1}", New Common().PersianDate(Now.Date.AddDays(-1)), person)
        Dim ex = Assert.Throws(Of Exception)(Sub() Book(slots(1), person))
        Assert.Contains("روز متوالی", ex.Message)
    End Sub

    <Fact>
    Public Sub CancellingABookingAgainGivesNoMoreCapacityBack()
        Dim slot = AddSchedules("", 1)(0)
        Dim booking = Book(slot, TestDatabase.UniqueText())
        For i = 1 To 2
            Dim cancel As New TaskUnitMemberLayer(1)
            cancel.PropertyObject.ID = booking.ID
            cancel.Save(ObjectControl.Update)
        Next
        Assert.Equal(0, Reload(slot).AqCapacity)
    End Sub
End Class
