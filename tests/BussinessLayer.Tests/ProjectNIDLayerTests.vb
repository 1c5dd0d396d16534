Imports BussinessLayer
Imports DataAccessLayer

Public Class ProjectNIDLayerTests
    Public Sub New()
        TestDatabase.Open()
        TestDatabase.Lookup("MW_ProjectStatuse", 2)
        TestDatabase.Lookup("MW_Validation", 1)
    End Sub

    <Fact>
    Public Sub AUserWithoutTheRightCannotMoveAProjectFromStatus2To6()
        Dim db As New DataModelDataContext()
        Dim user As New UserAgent With {.FirstName = "کاربر", .LastName = TestDatabase.UniqueText(), .UserName = "u" & TestDatabase.UniqueText(), .MW_Validation = 1}
        Dim project As New ProjectNID With {.NID = TestDatabase.UniqueText(), .MW_ProjectStatuse = 2}
        db.UserAgents.InsertOnSubmit(user)
        db.ProjectNIDs.InsertOnSubmit(project)
        db.SubmitChanges()
        Dim layer As New ProjectNIDLayer(CInt(user.ID))
        Assert.Contains("مجوز دسترسی", CStr(layer.CheckMW_ProjectStatuse(project.ID, 0, "6")))
    End Sub
End Class
