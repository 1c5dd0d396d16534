Imports RenreNex

Public Class GeneralObjectsTests
    <Fact>
    Public Sub GetListOfColumnsGivesTheSelectListOfACatalogueWithoutForeignKeys()
        Dim columns = New GeneralObjects().GetListOfColumns("BI_ElectricRequestUnit")
        Assert.Equal({"BI_ElectricRequestUnit.ID as ID", "BI_ElectricRequestUnit.Description as Description"},
                     columns.Select(Function(c) c.SelectExp).ToArray())
        Assert.Equal("عنوان", columns(1).sTitle)
        Assert.True(columns(0).bVisible)
        Assert.False(columns(0).ShowInGrid)
    End Sub

    <Fact>
    Public Sub GetSelectCommandKeepsTheWhereConditionOfTheAgentViewAsGiven()
        Assert.Equal("Select distinct VwGasRequestCoreAgent.* from VwGasRequestCoreAgent Where Address=N'Nowhere'",
                     New GeneralObjects().GetSelectCommand("VwGasRequestCoreAgent", "Address=N'Nowhere'", Nothing))
    End Sub
End Class
