Imports DataAccessLayer

''' <summary>The part's GeneralObject over the database.</summary>
Public Class GeneralObjectTests
    Public Sub New()
        TestDatabase.Open()
    End Sub

    <Fact>
    Public Sub FindAllByEntityCodeGivesTheRowsOfTheNamedTableWithThatCode()
        Dim unit = Rows.TaskUnit(1)
        Try
            Dim found = New UISelnoFenLoader.GeneralObject().FindAllByEntityCode(Of BI_TaskUnit)(unit.EntityCode, "BI_TaskUnit")
            Assert.Equal({unit.ID}, found.Select(Function(t) t.ID))
        Finally
            Rows.Remove(unit)
        End Try
    End Sub
End Class
