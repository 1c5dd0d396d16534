Imports System.Data.SqlClient
Imports DataAccessLayer

''' <summary>
''' What the project asks of the SQL Server stand-in, through the data layer: stored procedures created
''' and called (exec, a bare call, sp_executesql), geography::Point, the linked server's table,
''' SQL Server's foreign-key texts and a pooled connection's reset. Objects and rows carry unique names
''' and are removed.
''' </summary>
Public Class SqlServerStandInProcedureTests
    Public Sub New()
        Esidb.Open()
    End Sub

    Private Shared Function Unique() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    <Fact>
    Public Sub Procedure_RunsByExecByBareCallAndThroughExecuteQuery()
        Dim name As String = "SP_Test_" & Unique()
        Dim city As New BI_City With {.Description = "شهر " & name}
        Dim db As New DataModelDataContext
        db.BI_Cities.InsertOnSubmit(city)
        db.SubmitChanges()
        GeneralRule.Exec("CREATE PROCEDURE dbo." & name & " @Description nvarchar(250), @Skip int = 0 AS" & vbCrLf &
                         "BEGIN" & vbCrLf & "  DECLARE @ID int" & vbCrLf & "  SET NOCOUNT ON" & vbCrLf &
                         "  SET @ID = (SELECT ID FROM BI_City WHERE Description = @Description)" & vbCrLf &
                         "  IF @ID = @Skip" & vbCrLf & "    SELECT 0 AS ID" & vbCrLf & "  ELSE" & vbCrLf &
                         "  BEGIN" & vbCrLf & "    SELECT @ID AS ID" & vbCrLf & "  END" & vbCrLf & "END")
        Try
            Assert.Equal(city.ID, GeneralRule.GetData("exec " & name & " N'" & city.Description & "'").Rows(0)("ID"))
            Assert.Equal(0, GeneralRule.ExecuteScaller(name & " N'" & city.Description & "'," & city.ID))
            Assert.Equal(city.ID, db.ExecuteQuery(Of Integer)(name & " {0}, @Skip = {1}", city.Description, -1).Single())
        Finally
            GeneralRule.Exec("DROP PROCEDURE dbo." & name)
            db.BI_Cities.DeleteOnSubmit(city)
            db.SubmitChanges()
        End Try
    End Sub

    <Fact>
    Public Sub GeographyPoint_IsStoredAndReadBack()
        Dim table As String = "GeoTest_" & Unique()
        GeneralRule.Exec("create table " & table & " (ID int NOT NULL, Location geography NULL)")
        Try
            GeneralRule.Exec("insert into " & table & " (ID) values (1)")
            GeneralRule.Exec("Update " & table & " Set Location=geography::Point(35.6892,51.389,4326)  where Id=1")
            Assert.Equal("POINT (51.389 35.6892)", GeneralRule.ExecuteScaller("select Location from " & table & " where ID=1"))
        Finally
            GeneralRule.Exec("drop table " & table)
        End Try
    End Sub

    <Fact>
    Public Sub ForeignKeyRefusal_CarriesSqlServersText()
        Dim db As New DataModelDataContext
        Dim city As New BI_City With {.Description = "شهر " & Unique()}
        Dim region As New BI_Region With {.Description = "ناحیه", .BI_City1 = city}
        db.BI_Regions.InsertOnSubmit(region)
        db.SubmitChanges()
        Try
            Dim ex As SqlException = Assert.Throws(Of SqlException)(Sub() GeneralRule.Exec("delete from BI_City where ID=" & city.ID))
            Assert.Equal(547, ex.Number)
            Assert.StartsWith("The DELETE statement conflicted with the REFERENCE constraint """, ex.Message)
            Assert.EndsWith("The conflict occurred in database ""ESIDB"", table ""dbo.BI_Region"", column 'BI_City'.", ex.Message)
            ex = Assert.Throws(Of SqlException)(Sub() GeneralRule.Exec("insert into BI_Region (Description, BI_City) values (N'x', -1)"))
            Assert.StartsWith("The INSERT statement conflicted with the FOREIGN KEY constraint """, ex.Message)
            Assert.EndsWith("table ""dbo.BI_City"", column 'ID'.", ex.Message)
        Finally
            db.BI_Regions.DeleteOnSubmit(region)
            db.BI_Cities.DeleteOnSubmit(city)
            db.SubmitChanges()
        End Try
    End Sub

    <Fact>
    Public Sub PooledConnection_IsBackInItsOwnDatabaseAfterExistDatabase()
        Common.ConnectionString = "Data Source=127.0.0.1,1433;Initial Catalog=master;User ID=sa;Password=x"
        Try
            Assert.True(Common.ExistDatabase())
            Assert.Equal("master", GeneralRule.ExecuteScaller("select DB_NAME()"))
        Finally
            Common.ConnectionString = Esidb.ConnectionString
        End Try
    End Sub

    <Fact>
    Public Sub LinkedServerTable_IsReadByFourPartName()
        Dim file As Integer = New Random().Next(100000, Integer.MaxValue)
        Dim linked As String = "[203.0.113.165\SQL2014].Engineering.dbo.NezaratGozaresh"
        GeneralRule.Exec("insert into " & linked & " (IdParvande, kind, Marhale) values (" & file & ", 2, 3)")
        Try
            Dim data As DataTable = GeneralRule.GetData("select ID,ISNULL(DateControler,'') DateControler from " & linked & "  where  IdParvande=" & file & "  and kind=2 and Marhale=3")
            Assert.Equal(1, data.Rows.Count)
            Assert.Empty(data.Select("DateControler<>''"))
        Finally
            GeneralRule.Exec("delete from " & linked & " where IdParvande=" & file)
        End Try
    End Sub
End Class
