Imports BussinessLayer
Imports DataAccessLayer

Public Class TaskUnitScheduleLayerTests
    Public Sub New()
        TestDatabase.Open()
        TestDatabase.Lookup("MW_Validation", 1)
        TestDatabase.Lookup("MW_Validation", 2)
    End Sub

    Private Function AddSlot(ByVal pUnit As BI_TaskUnit, ByVal pStart As String, ByVal pEnd As String) As TaskUnitSchedule
        Dim layer As New TaskUnitScheduleLayer(1)
        With layer.PropertyObject
            .BI_TaskUnit = pUnit.ID
            .ScheduleDate = New Common().PersianDate(Now.Date.AddDays(1))
            .StartTime = pStart
            .EndTime = pEnd
            .Capacity = 1
        End With
        layer.Save(ObjectControl.Insert)
        Return layer.PropertyObject
    End Function

    <Fact>
    Public Sub ASlotOverlappingALiveSlotIsRefusedAndADeletedSlotsTimeCanBeTakenAgain()
        Dim db As New DataModelDataContext()
        Dim unit As New BI_TaskUnit With {.Description = "واحد " & TestDatabase.UniqueText(), .MW_Validation = 1, .StartNo = 1}
        db.BI_TaskUnits.InsertOnSubmit(unit)
        db.SubmitChanges()
        Dim morning = AddSlot(unit, "8:00", "12:00")
        Dim ex = Assert.Throws(Of Exception)(Sub() AddSlot(unit, "9:00", "10:00"))
        Assert.Contains("تداخل", ex.Message)
        AddSlot(unit, "12:00", "13:00")

        Dim remove As New TaskUnitScheduleLayer(1)
        remove.PropertyObject.ID = morning.ID
        remove.Save(ObjectControl.Delete)
        Assert.Equal("08:00", AddSlot(unit, "8:00", "12:00").StartTime)
    End Sub
End Class
