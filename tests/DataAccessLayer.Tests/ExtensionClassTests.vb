Imports System.Data.Linq.Mapping
Imports DataAccessLayer

''' <summary>
''' Descriptions (MS_Description) of tables and columns through ExtensionClass.GetProperty, called on
''' a mapping attribute the way ObjectLayer calls it.
''' </summary>
Public Class ExtensionClassTests
    Private Const Column As String = "N'MS_Description', N'SCHEMA', N'dbo', N'TABLE', N'MW_DeletePlanType', N'COLUMN', N'Description'"
    Private Const Table As String = "N'SCHEMA', N'dbo', N'TABLE', N'MW_DeletePlanType'"

    Public Sub New()
        Esidb.Open()
    End Sub

    <Fact>
    Public Sub GetPropertyReadsTheDescriptionOfAColumnOrTableOrGivesBlank()
        Dim attribute As ColumnAttribute = GetType(MW_DeletePlanType).GetProperty("Description").GetCustomAttributes(True).OfType(Of ColumnAttribute).Single()
        Try
            GeneralRule.Exec("exec sp_addextendedproperty N'MS_Description', N'شرح نوع حذف', N'SCHEMA', N'dbo', N'TABLE', N'MW_DeletePlanType', N'COLUMN', N'Description'")
            Assert.Equal("شرح نوع حذف", attribute.GetProperty("dbo.MW_DeletePlanType", "MS_Description"))
            Assert.Equal("شرح نوع حذف", attribute.GetProperty("dbo.MW_DeletePlanType", "Description", "MS_Description"))
            Assert.Equal("شرح نوع حذف", ExtensionClass.GetProperty(New DataModelDataContext(), Function(db) db.MW_DeletePlanTypes.First().Description, "MS_Description"))
            Assert.Equal("", attribute.GetProperty("dbo.MW_DeletePlanType", "ID", "MS_Description"))
            Assert.Equal("", ExtensionClass.GetProperty(New DataModelDataContext(), Function(db) db.MW_DeletePlanTypes.First().ID, "MS_Description"))
            Assert.Equal("dbo.MW_DeletePlanType", ExtensionClass.GetProperty(New DataModelDataContext(), "dbo.MW_DeletePlanType"))
            GeneralRule.Exec("exec sp_addextendedproperty N'MS_Description', N'نوع حذف طرح', " & Table)
            Try
                Assert.Equal("نوع حذف طرح", ExtensionClass.GetProperty(New DataModelDataContext(), "dbo.MW_DeletePlanType"))
            Finally
                GeneralRule.Exec("exec sp_dropextendedproperty N'MS_Description', " & Table)
            End Try
        Finally
            GeneralRule.Exec("exec sp_dropextendedproperty " & Column)
        End Try
    End Sub
End Class
