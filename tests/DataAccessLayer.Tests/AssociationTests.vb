Imports DataAccessLayer

''' <summary>
''' References saved through the mapping's associations and read back. Rows carry unique
''' descriptions and are removed.
''' </summary>
Public Class AssociationTests
    Public Sub New()
        Esidb.Open()
    End Sub

    <Fact>
    Public Sub AProfileSavedWithASubReligionReadsItBack()
        Dim name As String = Guid.NewGuid().ToString("N")
        Dim db As New DataModelDataContext
        Dim subReligon As New BI_ReligonSub With {.Description = name}
        Dim profile As New MemberProfile With {.FirstName = name, .BI_ReligonSub1 = subReligon}
        db.MemberProfiles.InsertOnSubmit(profile)
        db.SubmitChanges()
        Try
            Dim saved As MemberProfile = New DataModelDataContext().MemberProfiles.Single(Function(p) p.ID = profile.ID)
            Assert.Equal(New Short?(subReligon.ID), saved.BI_ReligonSub)
            Assert.Null(saved.BI_Religon)
            Assert.Equal(name, saved.BI_ReligonSub1.Description)
            Assert.Equal(name, New DataModelDataContext().BI_ReligonSubs.Single(Function(s) s.ID = subReligon.ID).MemberProfiles.Single().FirstName)
        Finally
            GeneralRule.Exec("delete from MemberProfile where ID=" & profile.ID)
            GeneralRule.Exec("delete from BI_ReligonSub where ID=" & subReligon.ID)
        End Try
    End Sub

    <Fact>
    Public Sub AnEducationLogSavedWithACountryReadsItBack()
        Dim name As String = Guid.NewGuid().ToString("N")
        Dim db As New DataModelDataContext
        Dim country As New BI_Country With {.Description = name}
        Dim core As New MemberCore
        Dim log As New MemberCoreEducationLog With {.MemberCore1 = core, .BI_Country1 = country}
        db.MemberCoreEducationLogs.InsertOnSubmit(log)
        db.SubmitChanges()
        Try
            Dim saved As MemberCoreEducationLog = New DataModelDataContext().MemberCoreEducationLogs.Single(Function(l) l.ID = log.ID)
            Assert.Equal(New Integer?(country.ID), saved.BI_Country)
            Assert.Null(saved.BI_City)
            Assert.Equal(name, saved.BI_Country1.Description)
            Assert.Equal(log.ID, New DataModelDataContext().BI_Countries.Single(Function(c) c.ID = country.ID).MemberCoreEducationLogs.Single().ID)
        Finally
            GeneralRule.Exec("delete from MemberCoreEducationLog where ID=" & log.ID)
            GeneralRule.Exec("delete from MemberCore where ID=" & core.ID)
            GeneralRule.Exec("delete from BI_Country where ID=" & country.ID)
        End Try
    End Sub
End Class
