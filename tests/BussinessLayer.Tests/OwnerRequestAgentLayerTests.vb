Imports BussinessLayer
Imports DataAccessLayer

Public Class OwnerRequestAgentLayerTests
    Public Sub New()
        TestDatabase.Open()
        TestDatabase.Lookup("MW_ProjectOwnerType", 9)
    End Sub

    Private Function Request(ByVal pNationalCode As String, ByVal pMetraj As Integer) As OwnerRequestAgent
        Dim layer As New OwnerRequestAgentLayer(1)
        With layer.PropertyObject
            .FirstName = "مالک"
            .LastName = pNationalCode
            .NationalCode = pNationalCode
            .Mobile = "0912" & pNationalCode.Substring(0, 7)
            .TotalMetraj = pMetraj
        End With
        layer.Save(ObjectControl.Insert)
        Return layer.PropertyObject
    End Function

    <Fact>
    Public Sub ASecondRequestOfTheSameOwnerKeepsItsOneOwnerAndProject()
        Dim code = TestDatabase.UniqueText()
        Dim first = Request(code, 100)
        Dim second = Request(code, 150)
        Assert.Equal(first.OwnerRegisterInfo, second.OwnerRegisterInfo)
        Dim db As New DataModelDataContext()
        Assert.Equal(1, db.OwnerRegisterInfos.Count(Function(x) x.NationalCode = code))
        Assert.Equal(150.0, db.OwnerProjects.Single(Function(x) x.OwnerRegisterInfo = first.OwnerRegisterInfo).MainMetraj.Value)
    End Sub
End Class
