' Derives a count for a project from its floors, or returns a count already recorded on a matching
' form. It adds the project's base floor count to the positive floor differences of copies that
' have a reference number, and maps that total to a tiered number. It then looks for forms with
' the project's NID. If there are none, it returns the tier with an empty form number. Otherwise
' it returns the newest recorded parameter value and the number of its form.
Option Compare Text
Option Strict Off
Imports DataAccessLayer
Imports System.Security
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Web
Imports System.Transactions


Imports System.Net.Mail
Imports System.Linq.Expressions
Imports System.Data.Objects
Imports System.Data.Linq.SqlClient
Imports BussinessLayer.ext.BaseLayer
Imports System.Data.Linq
Imports System.Linq.Dynamic

Partial Public Class MemberCoreFormLayer
    Inherits ObjectLayer(Of MemberCoreForm)
    Implements IDisposable

    Public Function GetGamaneCount(ProjectNID As Decimal?) As MemberCoreForm
        Try
            Dim objD As New MemberCoreForm
            Dim Sum As Integer? = 0
            Sum = Db.ProjectNIDs.Where(Function(x) x.ID = ProjectNID).Select(Function(x) x.CountFloor).FirstOrDefault()
            ' A project with no row or a null floor count starts from zero, so the tier checks
            ' below always get a value.
            If Sum Is Nothing Then Sum = 0
            For Each PNC In Db.ProjectNIDCopies.Where(Function(x) x.ProjectNID = ProjectNID And x.RefNo <> "0" And x.RefNo <> "" And x.RefNo IsNot Nothing And x.DiffFloor.HasValue).ToList
                ' Negative differences are skipped, so the total can only grow. For example, a
                ' base of 8 with differences 2 and -1 gives 10.
                If PNC.DiffFloor > 0 Then
                    Sum = Sum + PNC.DiffFloor
                End If
            Next
            Dim ProjectNumber As Integer = 0
            Dim FloorCount As Integer? = Sum
            ' The ranges do not overlap, so exactly one tier applies. A total of 10 gives 24, and
            ' any total of 12 or more gives 30.
            If FloorCount < 7 Then
                ProjectNumber = 17
            End If
            If FloorCount >= 7 And FloorCount <= 9 Then
                ProjectNumber = 22
            End If
            If FloorCount = 10 Then
                ProjectNumber = 24
            End If
            If FloorCount = 11 Then
                ProjectNumber = 27
            End If
            If FloorCount >= 12 Then
                ProjectNumber = 30
            End If
            Dim strCode As String = Db.ProjectNIDs.Where(Function(x) x.ID = ProjectNID).Select(Function(x) x.NID).FirstOrDefault()
            Dim ListFC As List(Of Decimal) = Db.MemberCoreForms.Where(Function(x) x.BaseFormTemplate = 31 And x.NID = strCode And (x.MW_MemberFormStatuse = 2 Or x.MW_MemberFormStatuse = 6)).Select(Function(x) x.ID).ToList
            If ListFC.Count = 0 Then
                objD.FormNumber = ""
                objD.Extra_ParamValue = CStr(ProjectNumber)
                Return objD
            Else
                ' When several forms hold this parameter, the one with the highest ID wins.
                Dim ObjMCFP As MemberCoreFormParam = Db.MemberCoreFormParams.Where(Function(x) x.ParamName = "تعدادگمانه کل" And ListFC.Contains(x.MemberCoreForm)).OrderByDescending(Function(x) x.ID).FirstOrDefault
                If Not ObjMCFP Is Nothing Then
                    objD.Extra_ParamValue = ObjMCFP.ParamValue
                    objD.FormNumber = ObjMCFP.MemberCoreForm1.FormNumber
                    Return objD
                End If
            End If
            ' Reached when matching forms exist but none of them holds the parameter, so callers
            ' must handle Nothing.
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
