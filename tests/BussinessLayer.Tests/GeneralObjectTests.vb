Imports BussinessLayer

Public Class GeneralObjectTests
    <Fact>
    Public Sub TheLastDateOfTheMonthIsADayThatTheMonthHas()
        Dim Last = GeneralObject.GetLastDateOfMonth().Split("/"c)
        Assert.InRange(CInt(Last(2)), 29, New Globalization.PersianCalendar().GetDaysInMonth(CInt(Last(0)), CInt(Last(1))))
    End Sub
End Class
