Imports CysaDex

''' <summary>
''' The advanced-search model as UIwhereCondition uses it, over 003's catalogues.
''' </summary>
Public Class SearchModelTests
    Public Sub New()
        TestDatabase.Open()
    End Sub

    Private Shared Function Keys(ByVal fields As DataTable) As String()
        Return fields.Rows.Cast(Of DataRow).Select(Function(r) r("ColEngName").ToString()).ToArray()
    End Function

    <Fact>
    Public Sub FindFieldsListsTheVisibleColumnsKeyedByTableName()
        Dim fields = New SearchModel("BI_City").FindFields()
        Assert.Equal({"dbo.BI_City.Description", "dbo.BI_City.EntityCode"}, Keys(fields))
        Assert.Equal("عنوان", fields.Rows(0)("ColFrsName"))
        ' A "Srv" prefix names the same catalogue.
        Assert.Equal(Keys(fields), Keys(New SearchModel("SrvBI_City").FindFields()))
        ' The report list goes by ReportVisible, so the hidden link shows; ID never does.
        Assert.Equal({"dbo.BI_City.BI_Province", "dbo.BI_City.Description", "dbo.BI_City.EntityCode"},
                     Keys(New SearchModel("BI_City").FindFieldsForReport()))
        ' The gateway password is listed neither for search nor for report.
        Dim tariffType As New SearchModel("MW_TariffGroupProjectType")
        Dim tariffFields = Keys(tariffType.FindFields())
        Assert.Contains("dbo.MW_TariffGroupProjectType.UserName", tariffFields)
        Assert.DoesNotContain("dbo.MW_TariffGroupProjectType.PassWord", tariffFields)
        Assert.DoesNotContain("dbo.MW_TariffGroupProjectType.PassWord", Keys(tariffType.FindFieldsForReport()))
        ' Lat is captioned latitude, Lon longitude.
        Dim mission = New SearchModel("MemberCoreInMissionDetail").FindFields()
        Assert.Equal("عرض جغرافیایی", mission.Select("ColEngName = 'dbo.MemberCoreInMissionDetail.Lat'")(0)("ColFrsName"))
        Assert.Equal("طول جغرافیایی", mission.Select("ColEngName = 'dbo.MemberCoreInMissionDetail.Lon'")(0)("ColFrsName"))
    End Sub

    <Fact>
    Public Sub IsForiegnKeyAndGetSelectedFieldBuildTheJoinOfALinkedColumn()
        Dim model As New SearchModel("AccountNumberCity")
        ' Flagged in the catalogue.
        Assert.True(model.IsForiegnKey("dbo.AccountNumberCity.BI_City"))
        Assert.False(model.IsForiegnKey("AccountNumber"))
        ' Not a catalogue column, but the name of a table in the database.
        Assert.True(model.IsForiegnKey("UserAgent"))
        Assert.Equal("Description", model.GetSelectedField("BI_City"))
        Assert.Equal("", model.GetSelectedField("NoSuchTable"))
    End Sub

    <Fact>
    Public Sub FindCIDataLoadsTheLookupTableOfALinkedField()
        Dim row = TestDatabase.AddCity()
        Try
            Dim model As New SearchModel("AccountNumberCity")
            Dim data = model.FindCIData("dbo.AccountNumberCity.BI_City")
            Assert.Contains(row.Description, data.Rows.Cast(Of DataRow).Select(Function(r) r("Description").ToString()))
            ' The creator is a user.
            Assert.True(model.FindCIData("dbo.AccountNumberCity.Creator").Columns.Contains("FullName"))
            ' A plain column is no lookup: the table comes back empty.
            Assert.Equal(0, model.FindAllData("dbo.AccountNumberCity.AccountNumber").Columns.Count)
        Finally
            TestDatabase.Remove(row)
        End Try
    End Sub
End Class
