' Provides data access for project license types on top of the generic ObjectLayer, adding
' city-aware lookups and a save step that clears nullable columns. Both lookups derive a city from
' the current user's personnel agent, and the second one may take it from a project instead. Rows
' without a city are treated as shared by all cities. Save defers to the base save and then issues
' direct SQL updates keyed on PropertyObject.ID, so those updates must run after the base save.
' Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text
Imports DataAccessLayer
Imports System.Linq.Dynamic

Public Class BI_ProjectLicTypeLayer
    Inherits ObjectLayer(Of BI_ProjectLicType)
    Implements IDisposable
#Region "Get Data"
    ''' <summary>
    ''' The return type is untyped. Callers may get either a list of anonymous {ID, Description}
    ''' objects or a DataTable that also holds EntityCode, so they must handle both shapes. Any
    ''' exception falls back to the unfiltered, EntityCode-ordered list.
    ''' </summary>
    Public Function GetBIEntityCode()
        Try
            If UserTableID = 0 Then
                Return Db.BI_ProjectLicTypes.OrderBy(Function(x) x.EntityCode).Select(Function(x) New With {x.ID, x.Description}).ToList()
            Else
                ' City filtering applies only if the BI_City column exists and at least one row
                ' has a non-zero city. Otherwise every type is returned.
                If DataAccessLayer.GeneralRule.ExecuteScaller("SELECT Count(*) FROM sys.columns   WHERE Name = N'BI_City'  AND Object_ID = Object_ID(N'dbo.BI_ProjectLicType')") > 0 Then
                    If DataAccessLayer.GeneralRule.GetData("select  ID from BI_ProjectLicType where  ISNULL(BI_City,0)>0").Rows.Count > 0 Then
                        ' Resolves the city by going from the user, to the personnel agent, to
                        ' that agent's BI_City.
                        Dim personelAgentID As Nullable(Of Decimal) = (Db.UserAgents.Where(Function(x) x.ID = UserTableID).Select(Function(x) x.PersonelAgent).FirstOrDefault)
                        Dim BIcity As Nullable(Of Integer) = (Db.PersonelAgents.Where(Function(x) x.ID = personelAgentID).Select(Function(x) x.BI_City).FirstOrDefault)
                        ' A missing city becomes 0. Because of ISNULL, 0 matches only rows whose
                        ' city is NULL or 0.
                        Return DataAccessLayer.GeneralRule.GetData("select  ID,Description,EntityCode from BI_ProjectLicType where  ISNULL(BI_City,0)=" & BIcity.GetValueOrDefault(0).ToString & " Order By EntityCode")
                    Else
                        Return Db.BI_ProjectLicTypes.OrderBy(Function(x) x.EntityCode).Select(Function(x) New With {x.ID, x.Description}).ToList()
                    End If
                Else
                    Return Db.BI_ProjectLicTypes.OrderBy(Function(x) x.EntityCode).Select(Function(x) New With {x.ID, x.Description}).ToList()
                End If
            End If
        Catch ex As Exception
            Return Db.BI_ProjectLicTypes.OrderBy(Function(x) x.EntityCode).Select(Function(x) New With {x.ID, x.Description}).ToList()
        End Try
    End Function
    ''' <summary>
    ''' Builds the choices for a project's license type. It returns shared types plus city-specific
    ''' ones, and keeps the project's current type even if the filter excludes it.
    ''' </summary>
    Public Function GetListOfBI_ProjectLicType(pProjectNID As Decimal) As List(Of BI_ProjectLicType)
        Try
            Dim currentLicTypeID As Nullable(Of Integer)
            Dim ProjectCity As Nullable(Of Integer)
            ' For pProjectNID of 0, currentLicTypeID stays Nothing, so no extra row is added
            ' later.
            If pProjectNID > 0 Then
                currentLicTypeID = Db.ProjectNIDs.Where(Function(x) x.ID = pProjectNID).Select(Function(x) x.BI_ProjectLicType).FirstOrDefault
            End If
            ProjectCity = Db.ProjectNIDs.Where(Function(x) x.ID = pProjectNID).Select(Function(x) x.BI_City).FirstOrDefault
            ' When there is no project or the project has no city, the user agent's city is used
            ' instead.
            If pProjectNID = 0 OrElse ProjectCity.GetValueOrDefault(0) = 0 Then
                ProjectCity = Db.UserAgents.Where(Function(x) x.ID = UserTableID).Select(Function(x) x.PersonelAgent1.BI_City).FirstOrDefault
            End If

            ' Rows with no city always pass. City rows pass only when their city equals
            ' ProjectCity and their ModifiedDate is later than the literal.
            Dim BI_ProjectLicType1 = Db.BI_ProjectLicTypes.Where(Function(x) x.BI_City.HasValue = False Or (x.ModifiedDate > "1402/03/01" And x.BI_City = ProjectCity)).ToList()

            If currentLicTypeID.HasValue Then

                ' Appending the current type keeps a saved selection displayable after the filter
                ' drops it.
                If BI_ProjectLicType1.Where(Function(x) x.ID = currentLicTypeID).Count = 0 And currentLicTypeID.HasValue Then
                    BI_ProjectLicType1.Add(Db.BI_ProjectLicTypes.Where(Function(x) x.ID = currentLicTypeID).FirstOrDefault)
                End If
            End If

            Return BI_ProjectLicType1
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' On insert, an empty MW_ProjectTaskByMetraj defaults to ByGroup. A BI_City of -1 is turned
    ''' into Nothing before saving.
    ''' </summary>
    Public Overrides Sub Save(Action As ObjectControl)
        Try
            If Action = ObjectControl.Insert Then
                If Not PropertyObject.MW_ProjectTaskByMetraj.HasValue Then
                    PropertyObject.MW_ProjectTaskByMetraj = DataAccessLayer.MW_ProjectTaskByMetrajValue.ByGroup
                End If
            End If
            If PropertyObject.BI_City = -1 Then
                PropertyObject.BI_City = Nothing
            End If
            MyBase.Save(Action)
            ' This runs after MyBase.Save so that the UPDATE targets the row just written and
            ' writes NULL explicitly.
            If Not Action = ObjectControl.Delete Then
                If Not PropertyObject.BI_City.HasValue Then

                    DataAccessLayer.GeneralRule.Exec("Update BI_ProjectLicType set BI_City=NULL  where ID=" & PropertyObject.ID)
                End If

            End If
            ' The four percent columns are explicitly nulled only on update. Inserts and deletes
            ' skip this step.
            If Action = ObjectControl.Update Then

                If Not PropertyObject.PercentProject.HasValue Then

                    DataAccessLayer.GeneralRule.Exec("Update BI_ProjectLicType set PercentProject=NULL  where ID=" & PropertyObject.ID)
                End If
                If Not PropertyObject.PercentProjectD.HasValue Then

                    DataAccessLayer.GeneralRule.Exec("Update BI_ProjectLicType set PercentProjectD=NULL  where ID=" & PropertyObject.ID)
                End If

                If Not PropertyObject.PercentProjectEffS.HasValue Then

                    DataAccessLayer.GeneralRule.Exec("Update BI_ProjectLicType set PercentProjectEffS=NULL  where ID=" & PropertyObject.ID)
                End If

                If Not PropertyObject.PercentProjectEffD.HasValue Then

                    DataAccessLayer.GeneralRule.Exec("Update BI_ProjectLicType set PercentProjectEffD=NULL  where ID=" & PropertyObject.ID)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
#Region "Constructor"

    Public Sub New()
        ' Passes user ID 0 and the table name to the base constructor.
        MyBase.New(0, "BI_ProjectLicType")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "BI_ProjectLicType")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        ' Passes i, the table name and PUserID to a different base overload.
        MyBase.New(i, "BI_ProjectLicType", PUserID)
    End Sub

#End Region
#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' No resources are released here. The method only records that disposal happened.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
