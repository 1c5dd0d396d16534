Imports BussinessLayer
Imports DataAccessLayer

Public Class GasModuleLayerTests
    Public Sub New()
        TestDatabase.Open()
        TestDatabase.Lookup("MW_BuildingType", 1)
    End Sub

    <Fact>
    Public Sub RefreshingTheTotalOfAGasRequestWithNoModulesLeftSetsItToZero()
        Dim db As New DataModelDataContext()
        Dim Core = GasRequestCoreLayerTests.AddGasRequest(db, 5000)
        Call New GasModuleLayer(1).RefreshTotalValueINGasrequest(Core.ID)
        Assert.Equal(0, New DataModelDataContext().GasRequestCores.Single(Function(x) x.ID = Core.ID).PayValueMoney)
    End Sub
End Class
