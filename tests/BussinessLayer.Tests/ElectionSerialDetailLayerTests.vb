Imports BussinessLayer
Imports DataAccessLayer

Public Class ElectionSerialDetailLayerTests
    Public Sub New()
        TestDatabase.Open()
    End Sub

    <Fact>
    Public Sub AnAddByAUserUpTo6StoresTheSerialOnce()
        Dim Serial As Integer = New Random().Next(1, Integer.MaxValue)
        Dim layer As New ElectionSerialDetailLayer(1)
        layer.PropertyObject.SerialNumber = Serial
        layer.Save(ObjectControl.Insert)
        Assert.Equal(1, New DataModelDataContext().ElectionSerialDetails.Count(Function(x) x.SerialNumber = Serial))
    End Sub
End Class
