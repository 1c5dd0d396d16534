' Looks up the capacity row that applies today to one member core specialization. GetCapcity reads
' the specialization's course, task, degree, member core and ESI type, then finds that member's
' city. It filters capacity rows on all five values plus a date window, and throws when either the
' specialization or a matching capacity is missing. Constructors pass the table name to
' ObjectLayer.
Option Compare Text
Imports System
Imports System.Linq
Imports System.Linq.Expressions
Imports DataAccessLayer
''' <summary>
''' ظرفیت اعضا
''' </summary>
Public Class BI_MemberCapacityLayer
    Inherits ObjectLayer(Of DataAccessLayer.BI_MemberCapacity)
    Implements IDisposable


    Public Function GetCapcity(pMemberCoreSpliziationID As Decimal) As BI_MemberCapacity
        Try

            Dim pToday = GeneralObject.Today
            Dim pSP = (From x In Db.MemberCoreSpecializations
                  Where x.ID = pMemberCoreSpliziationID
                  Select New With {x.ID, x.MW_MemberCourse, x.MW_MemberTask, x.MW_MemberDegree, x.MemberCore, x.MemberCore1.MW_ESIType}).FirstOrDefault

            ' An ID with no specialization row stops here, before any city or capacity query runs.
            If pSP Is Nothing Then
                Throw New Exception("آی دی ارسال شده معتبر نیست")
            End If

            Dim pCity = (From x In Db.MemberCoreInfos
                         Where x.MemberCore = pSP.MemberCore Select x.BI_City).FirstOrDefault

            Dim pCapacity = (From x In Db.BI_MemberCapacities
                             Where x.BI_City = pCity And x.MW_MemberCourse = pSP.MW_MemberCourse And x.MW_MemberDegree = pSP.MW_MemberDegree And x.MW_MemberTask = pSP.MW_MemberTask And x.MW_ESIType = pSP.MW_ESIType)

            ' Both bounds are inclusive, so a row whose FromDate and ToDate both equal today still
            ' matches.
            pCapacity = pCapacity.Where(Function(x) x.FromDate <= pToday And x.ToDate >= pToday)


            ' When several rows match, the query sets no ordering, so which one is returned is not
            ' fixed.
            Dim pc = pCapacity.FirstOrDefault
            If pc Is Nothing Then
                Throw New Exception("برای مهندس مورد نظر در رشته و صلاحیت ظرفیتی تعریف نشده است")
            End If


            Return pc
        Catch ex As Exception
            ' Rethrowing without an argument keeps the original stack trace.
            Throw
        End Try
    End Function

    Public Sub New()
        ' Passes 0 where the one-argument constructor passes PUserID.
        MyBase.New(0, "BI_MemberCapacity")
    End Sub

    Public Sub New(PUserID As Integer)
        MyBase.New(PUserID, "BI_MemberCapacity")
    End Sub
    Public Sub New(i As Integer, PUserID As Integer)
        MyBase.New(i, "BI_MemberCapacity", PUserID)
    End Sub
#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The flag makes repeated Dispose calls harmless; no resources are released here.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub


#Region " IDisposable Support "
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region
#End Region
End Class
