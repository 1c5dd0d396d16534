' Looks up the default member capacity for a member-core specialization by matching the
' specialization's course, task, degree and ESI type with the city of its member core. Queries run
' in sequence: specialization, then city, then capacity row. A missing specialization or capacity
' row raises an exception. The constructors pass the fixed table name to the ObjectLayer base.
Option Compare Text

Imports System.Data.Linq
Imports DataAccessLayer


Public Class DefaultMemberCapacityLayer
    Inherits ObjectLayer(Of DefaultMemberCapacity)
    Implements IDisposable

    Public Function GetCapcity(ByVal pMemberCoreSpliziationID As Decimal) As DefaultMemberCapacity
        Try
            Dim z As String = GeneralObject.Today()
            ' Projects only the matching fields and takes the ESI type from MemberCore1;
            ' FirstOrDefault gives Nothing when the ID is absent.
            Dim currSpec = (From x In Db.MemberCoreSpecializations Where x.ID = pMemberCoreSpliziationID Select New With {.ID = x.ID, .MW_MemberCourse = x.MW_MemberCourse, .MW_MemberTask = x.MW_MemberTask, .MW_MemberDegree = x.MW_MemberDegree, .MemberCore = x.MemberCore, .MW_ESIType = x.MemberCore1.MW_ESIType}).FirstOrDefault
            If currSpec Is Nothing Then
                Throw New Exception("نامعتبر است")
            End If
            ' There is no ordering, so if a member core has several info rows, any one of them may
            ' supply the city.
            Dim CurrCity = (From x In Db.MemberCoreInfos Where x.MemberCore = currSpec.MemberCore Select x.BI_City).FirstOrDefault
            ' A row matches only when all five keys are equal; the first match is returned.
            Dim Capacity = (From x In Db.DefaultMemberCapacities Where x.BI_City = CurrCity And x.MW_MemberCourse = currSpec.MW_MemberCourse And x.MW_MemberDegree = currSpec.MW_MemberDegree And x.MW_MemberTask = currSpec.MW_MemberTask And x.MW_ESIType = currSpec.MW_ESIType).FirstOrDefault
            If Capacity Is Nothing Then
                Throw New Exception("برای مهندس مورد نظر در رشته و صلاحیت ظرفیتی تعریف نشده است")
            End If
            Return Capacity
        Catch ex As Exception
            ' A bare Throw rethrows and keeps the original stack trace.
            Throw
        End Try

    End Function

#Region "IDisposible"
    Public Sub New()
        MyBase.New(0, "DefaultMemberCapacity")
    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "DefaultMemberCapacity")
    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "DefaultMemberCapacity", PUserID)
    End Sub
    Private disposedValue As Boolean = False

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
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
