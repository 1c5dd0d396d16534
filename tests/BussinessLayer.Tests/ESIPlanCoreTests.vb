Imports BussinessLayer

Public Class ESIPlanCoreTests
    <Fact>
    Public Sub APayNumberDatedInTheNextYearCarriesThatYearWithItsDayOfYear()
        Dim NextYear = CInt(GeneralObject.Today().Split("/"c)(0)) + 1
        Assert.StartsWith("1234000000" & (NextYear Mod 10) & "0014", New ESIPlanCore("").GetPayNoByFn4("1234000000", NextYear & "/01/01", "1000"))
    End Sub
End Class
