Imports BussinessLayer
Imports DataAccessLayer

Public Class SchduleSendInformationLayerTests
    Private ReadOnly Day As String = New Common().PersianDate(Now.Date.AddDays(4000 + New Random().Next(30000)))

    Public Sub New()
        TestDatabase.Open()
        TestDatabase.Lookup("MW_Validation", 1)
        TestDatabase.Lookup("MW_Validation", 2)
        GeneralRule.Exec("delete from SchduleSendInformation where FromDate='" & Day & "'")
    End Sub

    Private Function Add(ByVal pBegin As String, ByVal pEnd As String) As SchduleSendInformation
        Dim layer As New SchduleSendInformationLayer(1)
        With layer.PropertyObject
            .FromDate = Day
            .EndDate = Day
            .BeginTime = pBegin
            .EndTime = pEnd
            .Capacity = 5
        End With
        layer.Save(ObjectControl.Insert)
        Return layer.PropertyObject
    End Function

    <Fact>
    Public Sub AnOverlappingOrWholeDayScheduleIsRefusedUntilTheLiveOneIsEdited()
        Dim morning = Add("8:00", "12:00")
        Assert.Contains("تداخل", Assert.Throws(Of Exception)(Sub() Add("9:00", "10:00")).Message)
        Assert.Contains("تداخل", Assert.Throws(Of Exception)(Sub() Add("", "")).Message)
        Add("12:00", "13:00")

        Dim edit As New SchduleSendInformationLayer(1)
        edit.PropertyObject.ID = morning.ID
        edit.Save(ObjectControl.Update)
        Assert.Equal("08:00", Add("8:00", "12:00").BeginTime)
    End Sub
End Class
