Imports BussinessLayer
Imports DataAccessLayer

Public Class UserAgentLayerTests
    Public Sub New()
        TestDatabase.Open()
        TestDatabase.Lookup("MW_SecurAccess", 2)
    End Sub

    ''' <summary>
    ''' A user, added the way an administrator's tool would (UserAgent.FullName is computed by the
    ''' database).
    ''' </summary>
    Private Function AddUser(ByVal pUserName As String) As UserAgent
        Dim db As New DataModelDataContext()
        Dim User As New UserAgent With {.FirstName = "کاربر", .LastName = pUserName, .UserName = pUserName, .PassWord = "رمز1", .MW_Validation = 1}
        db.UserAgents.InsertOnSubmit(User)
        db.SubmitChanges()
        Return User
    End Function

    <Fact>
    Public Sub ACallCenterUserLogsInWithItsPasswordAndItsUserNameCannotBeTakenAgain()
        Dim name = "u" & TestDatabase.UniqueText()
        Dim added = AddUser(name)
        Dim layer As New UserAgentLayer(1)
        layer.PropertyObject.UserName = name
        Dim ex = Assert.Throws(Of Exception)(Sub() layer.Save(ObjectControl.Insert))
        Assert.Contains("نام کاربری تکراری", ex.Message)

        Dim db As New DataModelDataContext()
        Dim resource As New ResourceAgent With {.ID = db.ResourceAgents.Select(Function(x) CType(x.ID, Integer?)).Max().GetValueOrDefault() + 1,
                                                .Description = "مرکز تماس", .Comment = "CallCenter", .MW_ResourceType = 4}
        db.ResourceAgents.InsertOnSubmit(resource)
        db.ResourceAccessAgents.InsertOnSubmit(New ResourceAccessAgent With {.ResourceAgent1 = resource, .UserAgent = added.ID, .MW_SecurAccess = 2})
        db.SubmitChanges()

        Dim login As New UserAgentLayer(1)
        Assert.Null(login.Validate(name, "رمز2"))
        Dim user = login.Validate(name, "رمز1")
        Assert.Equal(added.ID, user.ID)
        login.LoginDateAndTime(user.ID, "127.0.0.1")
        Assert.Matches("^14\d\d/\d\d/\d\d \d\d:\d\d$", New UserAgentLayer(1).ReturnOne(user.ID).LogInDateAndTime)
        Assert.True(New DataModelDataContext().UserLogins.Any(Function(x) x.FullName = user.FullName And x.IP = "127.0.0.1"))
    End Sub

    <Fact>
    Public Sub AUserWhoseRoleHasAccessCannotLogInOnceDeactivated()
        TestDatabase.Lookup("MW_Validation", 2)
        TestDatabase.Lookup("MW_PersonelAgentRole", 3001)
        TestDatabase.Lookup("RoleAgent", 3001)
        Dim name = "u" & TestDatabase.UniqueText()
        Dim added = AddUser(name)
        Dim db As New DataModelDataContext()
        Dim resource As New ResourceAgent With {.ID = db.ResourceAgents.Select(Function(x) CType(x.ID, Integer?)).Max().GetValueOrDefault() + 1,
                                                .Description = "ورود کارمند", .MW_ResourceType = 3}
        db.ResourceAccessAgents.InsertOnSubmit(New ResourceAccessAgent With {.ResourceAgent1 = resource, .RoleAgent = 3001, .MW_SecurAccess = 2})
        Dim personel As New PersonelAgent With {.FirstName = "کارمند", .LastName = name, .MW_PersonelAgentRole = 3001, .OfficeBase1 = New OfficeBase With {.Description = "دفتر"}}
        db.PersonelAgents.InsertOnSubmit(personel)
        db.SubmitChanges()
        db.ExecuteCommand("update UserAgent set PersonelAgent={0} where ID={1}", personel.ID, added.ID)
        Assert.Equal(added.ID, New UserAgentLayer(1).Validate(name, "رمز1").ID)

        db.ExecuteCommand("update UserAgent set MW_Validation=2 where ID={0}", added.ID)
        Assert.Null(New UserAgentLayer(1).Validate(name, "رمز1"))
        Assert.Null(New UserAgentLayer(1).ValidateTransaction(name, "رمز1"))
    End Sub
End Class
