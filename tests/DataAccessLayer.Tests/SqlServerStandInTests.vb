Imports System.Data.SqlClient
Imports DataAccessLayer

''' <summary>
''' The data layer against the SQL Server stand-in (stubs/sqlserver): the database made from the
''' mapping, entities through the context and Sumbit, raw SQL through GeneralRule, and the
''' branches of the T-SQL translation the jobs rest on. Rows carry unique names and are removed.
''' </summary>
Public Class SqlServerStandInTests

    Private Const Server As String = "Data Source=127.0.0.1,1433;User ID=sa;Password=x;Initial Catalog="

    ''' <summary>Reaches Sumbit the way the business layer's ObjectLayer does.</summary>
    Private Class Layer
        Inherits BaseDataAccessLayer
        Public Sub New()
            MyBase.New(1)
        End Sub
        Public ReadOnly Property Context As DataModelDataContext
            Get
                Return Db
            End Get
        End Property
        Public Sub Save(ByVal row As Object, ByVal action As ObjectControl)
            Sumbit(row, action)
        End Sub
    End Class

    Public Sub New()
        Common.DataContextName = "DataModelDataContext"
        Common.DataBaseName = "ESIDB"
        Common.ConnectionString = Server & "ESIDB"
        If Not Common.ExistDatabase() Then Common.CreateDataBase()
    End Sub

    Private Shared Function UniqueName() As String
        Return "شهر " & Guid.NewGuid().ToString("N")
    End Function

    Private Shared Function AddCity(ByVal name As String) As BI_City
        Dim db As New DataModelDataContext
        Dim city As New BI_City With {.Description = name}
        db.BI_Cities.InsertOnSubmit(city)
        db.SubmitChanges()
        Return city
    End Function

    Private Shared Sub RemoveCities(ByVal prefix As String)
        GeneralRule.Exec("delete from BI_City where Description like N'" & prefix & "%'")
    End Sub

    <Fact>
    Public Sub CreateDataBase_MakesEveryMappedTable()
        Dim name As String = "ESIDB_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Try
            Common.ConnectionString = Server & name
            Common.CreateDataBase()
            Assert.True(Common.ExistDatabase())
            Dim mapped As Integer = New DataModelDataContext().Mapping.GetTables().Select(Function(t) t.TableName.ToLower()).Distinct().Count()
            Assert.Equal(mapped, CInt(GeneralRule.ExecuteScaller("select count(*) from sys.tables")))
        Finally
            Common.ConnectionString = Server & "ESIDB"
            GeneralRule.Exec("if DB_ID(N'" & name & "') is not null drop database [" & name & "]")
        End Try
    End Sub

    <Fact>
    Public Sub Sumbit_InsertsUpdatesAndDeletesWithAssociations()
        Dim name As String = UniqueName()
        Dim layer As New Layer
        Dim city As New BI_City With {.Description = name}
        layer.Save(city, ObjectControl.Insert)
        Dim region As New BI_Region With {.Description = "ناحیه", .BI_City1 = city}
        layer.Save(region, ObjectControl.Insert)
        Try
            Dim read As New DataModelDataContext
            Dim found As BI_City = read.BI_Cities.Single(Function(c) c.ID = city.ID)
            Assert.Equal(1, found.BI_Regions.Count)
            Assert.Equal(name, read.BI_Regions.Where(Function(r) r.BI_City1.Description = name).Select(Function(r) r.BI_City1.Description).Single())
            Assert.False(String.IsNullOrEmpty(found.CreatedDate))

            region.Description = "ناحیه دو"
            layer.Save(region, ObjectControl.Update)
            Assert.Equal("ناحیه دو", New DataModelDataContext().BI_Regions.Single(Function(r) r.ID = region.ID).Description)
            Assert.Equal(1, New DataModelDataContext().BI_Regions.Single(Function(r) r.ID = region.ID).Modifier)

            layer.Save(region, ObjectControl.Delete)
            layer.Save(city, ObjectControl.Delete)
            Assert.False(New DataModelDataContext().BI_Cities.Any(Function(c) c.Description = name))
        Finally
            GeneralRule.Exec("delete from BI_Region where BI_City=" & city.ID)
            RemoveCities(name)
        End Try
    End Sub

    <Fact>
    Public Sub GeneralRule_RunsRawSql()
        Dim name As String = UniqueName()
        Dim city As BI_City = AddCity(name)
        Try
            Assert.Equal(1, GeneralRule.Exec("Update BI_City set EntityCode=N'77' where ID=" & city.ID))
            Dim table As DataTable = GeneralRule.GetData("select ID,Description,EntityCode from BI_City where Description=N'" & name & "'")
            Assert.Equal(1, table.Rows.Count)
            Assert.Equal("77", table.Rows(0)("EntityCode"))
            Assert.Equal(city.ID, CInt(GeneralRule.ExecuteScaller("select ID from BI_City where EntityCode=77 and Description=N'" & name & "'")))
        Finally
            RemoveCities(name)
        End Try
    End Sub

    <Fact>
    Public Sub Top_TakesTheFirstRowsInOrder()
        Dim prefix As String = UniqueName()
        Dim first As BI_City = AddCity(prefix & " 1")
        Dim second As BI_City = AddCity(prefix & " 2")
        Try
            Assert.Equal(second.ID, CInt(GeneralRule.ExecuteScaller("select top 1 ID from BI_City where Description like N'" & prefix & "%' Order By ID desc")))
            Assert.Equal(first.ID, New DataModelDataContext().BI_Cities.Where(Function(c) c.Description.StartsWith(prefix)).OrderBy(Function(c) c.ID).First().ID)
        Finally
            RemoveCities(prefix)
        End Try
    End Sub

    <Fact>
    Public Sub Identity_IntAndDecimalKeysComeBackOnInsert()
        Dim name As String = UniqueName()
        Dim db As New DataModelDataContext
        Dim city As New BI_City With {.Description = name}
        Dim link1 As New PersonelAgentCity
        Dim link2 As New PersonelAgentCity
        db.BI_Cities.InsertOnSubmit(city)
        db.PersonelAgentCities.InsertOnSubmit(link1)
        db.PersonelAgentCities.InsertOnSubmit(link2)
        db.SubmitChanges()
        Try
            Assert.True(city.ID > 0)
            Assert.True(link1.ID > 0D)
            Assert.Equal(link1.ID + 1D, link2.ID)
        Finally
            db.PersonelAgentCities.DeleteAllOnSubmit({link1, link2})
            db.BI_Cities.DeleteOnSubmit(city)
            db.SubmitChanges()
        End Try
    End Sub

    <Fact>
    Public Sub SkipTake_PagesInOrder()
        Dim prefix As String = UniqueName()
        Dim ids As List(Of Integer) = Enumerable.Range(1, 5).Select(Function(i) AddCity(prefix & " " & i).ID).ToList()
        Try
            Dim page As List(Of Integer) = New DataModelDataContext().BI_Cities.Where(Function(c) c.Description.StartsWith(prefix)).OrderBy(Function(c) c.ID).Skip(2).Take(2).Select(Function(c) c.ID).ToList()
            Assert.Equal(ids.Skip(2).Take(2), page)
        Finally
            RemoveCities(prefix)
        End Try
    End Sub

    <Fact>
    Public Sub CatalogueQueries_FindSchemaColumnsAndDescriptions()
        Assert.Equal("dbo", GeneralRule.ExecuteScaller("Select schema_name (schema_id) from sys.tables where name='BI_City'"))
        Assert.Equal("disjunction", CStr(GeneralRule.ExecuteScaller("select distinct TABLE_SCHEMA from INFORMATION_SCHEMA.COLUMNS where TABLE_NAME='BI_DisjunctionTarrif'")).ToLower())
        Assert.Equal(1, GeneralRule.ExecuteScaller("SELECT Count(*) FROM sys.columns   WHERE Name = N'BI_City'  AND Object_ID = Object_ID(N'dbo.BI_ProjectLicType')"))
        Assert.Equal(0, GeneralRule.ExecuteScaller("SELECT Count(*) FROM sys.columns   WHERE Name = N'NoSuchColumn'  AND Object_ID = Object_ID(N'dbo.BI_ProjectLicType')"))

        Dim descriptionOf As String = "N'MS_Description', N'SCHEMA', N'dbo', N'TABLE', N'BI_Region', N'COLUMN', N'EntityCode'"
        Dim db As New DataModelDataContext
        Assert.Null(db.GetExtendedProperty("dbo", "BI_Region", "EntityCode").FirstOrDefault())
        GeneralRule.Exec("exec sp_addextendedproperty N'MS_Description', N'کد ناحیه', N'SCHEMA', N'dbo', N'TABLE', N'BI_Region', N'COLUMN', N'EntityCode'")
        Try
            Assert.Equal("کد ناحیه", db.GetExtendedProperty("dbo", "BI_Region", "EntityCode").Single().Value)
            Assert.Equal("dbo.BI_Region", ExtensionClass.GetProperty(db, "dbo.BI_Region"))
        Finally
            GeneralRule.Exec("exec sp_dropextendedproperty " & descriptionOf)
        End Try
    End Sub

    <Fact>
    Public Sub DeclareBatch_CarriesTheVariableToTheNextSelect()
        Dim prefix As String = UniqueName()
        AddCity(prefix & " 1")
        Dim last As BI_City = AddCity(prefix & " 2")
        Try
            Dim sql As String = "declare @ID int; select top 1 @ID=ID from BI_City  where Description like N'" & prefix & "%'  Order By  ID desc;   select Description from BI_City where ID=@ID"
            Assert.Equal(last.Description, GeneralRule.ExecuteScaller(sql))
        Finally
            RemoveCities(prefix)
        End Try
    End Sub

    <Fact>
    Public Sub ComputedColumns_AreWorkedOutOnInsertAndUpdateAndReadBack()
        Dim name As String = UniqueName()
        Dim db As New DataModelDataContext
        Dim profile As New MemberProfile With {.FirstName = "نام", .LastName = name}
        db.MemberProfiles.InsertOnSubmit(profile)
        db.SubmitChanges()
        Try
            Assert.Equal("نام " & name, profile.FullName)
            Assert.Equal(profile.ID, profile.FollowCode)
            profile.FirstName = Nothing
            db.SubmitChanges()
            Assert.Equal(" " & name, profile.FullName)
            Assert.Equal(" " & name, GeneralRule.ExecuteScaller("select FullName from MemberProfile where ID=" & profile.ID))
        Finally
            db.MemberProfiles.DeleteOnSubmit(profile)
            db.SubmitChanges()
        End Try
    End Sub

    <Fact>
    Public Sub DuplicateKey_RaisesSqlExceptionAndTheConnectionStaysUsable()
        Using connection As New SqlConnection(Common.ConnectionString)
            connection.Open()
            Dim command As New SqlCommand("delete from MW_SessionCourtResultType where ID=32001; insert into MW_SessionCourtResultType (ID, Description) values (32001, N'یک')", connection)
            command.ExecuteNonQuery()
            command.CommandText = "insert into MW_SessionCourtResultType (ID, Description) values (32001, N'دو')"
            Dim ex As SqlException = Assert.Throws(Of SqlException)(Sub() command.ExecuteNonQuery())
            Assert.Equal(2627, ex.Number)
            command.CommandText = "select Description from MW_SessionCourtResultType where ID=32001"
            Assert.Equal("یک", command.ExecuteScalar())
            command.CommandText = "delete from MW_SessionCourtResultType where ID=32001"
            Assert.Equal(1, command.ExecuteNonQuery())
        End Using
    End Sub
End Class
