' Checks and prepares an extra-metraj record before the base ObjectLayer saves it. On insert, it
' requires a project ID and looks for a project copy with the same project ID and reference
' number. It rejects the insert when the status of that copy, or of the project when there is no
' copy, equals 1. It then finds or builds the matching ProjectNIDConfirm row and links it to the
' record. Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Imports Dynamic
Imports System.Linq.Expressions
Imports System.Linq
Imports DataAccessLayer

Public Class ProjectNIDExtraMetrajLayer
    Inherits ObjectLayer(Of DataAccessLayer.ProjectNIDExtraMetraj)
    Implements IDisposable

    Public Overrides Sub Save(ByVal Action As DataAccessLayer.ObjectControl)
        Try
            ' Only inserts are checked here; updates and other actions go straight to the base
            ' save.
            If Action = DataAccessLayer.ObjectControl.Insert Then
                If String.IsNullOrWhiteSpace(PropertyObject.Extra_ProjectNId) Then
                    Throw New Exception("لطفا ابتدا کد نوسازی را وارد فرمایید  بروز خطا:")
                End If
            End If

            If Action = DataAccessLayer.ObjectControl.Insert Then
                ' FirstOrDefault gives 0 when no copy matches, so an extCopyID of 0 means the
                ' status and confirm row come from the project itself.
                Dim extCopyID = (From x In Db.ProjectNIDCopies Where x.ProjectNID = PropertyObject.Extra_ProjectNId And x.RefNo = PropertyObject.Extra_RefNO Select x.ID).FirstOrDefault
                Dim MW_ProjectStatuse As Integer = 1 'در حال اجرا
                Dim extState As Integer?

                If extCopyID = 0 Then
                    extState = (From x In Db.ProjectNIDs Where x.ID = PropertyObject.Extra_ProjectNId Select ProjectStatuse = x.MW_ProjectStatuse).FirstOrDefault
                    ' extState is nullable. If no project row matches, it is Nothing, the
                    ' comparison yields Nothing, and If treats that as False, so nothing is
                    ' thrown.
                    If extState = MW_ProjectStatuse Then
                        Throw New Exception("بروز خطا: لطفا ابتدا وضعیت بنا به شروع صلاحیت تغییر دهید")
                    End If
                Else
                    extState = (From x In Db.ProjectNIDCopies Where x.ID = extCopyID Select x.MW_ProjectStatuseCopy).FirstOrDefault
                    If extState = MW_ProjectStatuse Then
                        Throw New Exception("بروز خطا: لطفا ابتدا وضعیت بنا در این درخواست به شروع صلاحیت تغییر دهید")
                    End If
                End If

                Dim ProjectNIDConfirm As DataAccessLayer.ProjectNIDConfirm
                If extCopyID > 0 Then
                    ProjectNIDConfirm = (From x In Db.ProjectNIDConfirms Where x.ProjectNID = PropertyObject.Extra_ProjectNId And x.ProjectNIDCopy = extCopyID).FirstOrDefault
                Else
                    ' A confirm row with no ProjectNIDCopy value belongs to the project directly,
                    ' which keeps it separate from confirm rows for copies.
                    ProjectNIDConfirm = (From x In Db.ProjectNIDConfirms Where x.ProjectNID = PropertyObject.Extra_ProjectNId And x.ProjectNIDCopy.HasValue = False).FirstOrDefault
                End If

                If ProjectNIDConfirm Is Nothing Then
                    ProjectNIDConfirm = New DataAccessLayer.ProjectNIDConfirm
                    With ProjectNIDConfirm
                        .ProjectNID = PropertyObject.Extra_ProjectNId
                        If extCopyID > 0 Then
                            .ProjectNIDCopy = extCopyID
                        End If

                        ' The confirm timestamp is the date text and the time text joined by a
                        ' single space.
                        .ConfirmDateTime = GeneralObject.Today() + " " + GeneralObject.GetSimpleTimeNow()
                        .ConfirmUser = (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault
                        ' The final licence type, request type and floor count are copied from the
                        ' project only when the confirm row is new; existing rows keep their
                        ' values.
                        .BI_ProjectLicTypeFinal = (From x In Db.ProjectNIDs Where x.ID = PropertyObject.Extra_ProjectNId Select x.BI_ProjectLicType).FirstOrDefault
                        .BI_ProjectReqTypeFinal = (From x In Db.ProjectNIDs Where x.ID = PropertyObject.Extra_ProjectNId Select x.BI_ProjectReqType).FirstOrDefault
                        .CountFloorFinal = (From x In Db.ProjectNIDs Where x.ID = PropertyObject.Extra_ProjectNId Select x.CountFloor).FirstOrDefault
                    End With
                End If

                ' An ID of 0 means the confirm row is not yet stored, so it is attached as an
                ' object and saved with this record. A stored row is linked by its key.
                If ProjectNIDConfirm.ID = 0 Then
                    PropertyObject.ProjectNIDConfirm1 = ProjectNIDConfirm
                Else
                    PropertyObject.ProjectNIDConfirm = ProjectNIDConfirm.ID
                End If

            End If

            MyBase.Save(Action)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region " IDisposable Support "
    Public Sub New()
        MyBase.New(0, "ProjectNIDExtraMetraj")

    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectNIDExtraMetraj")

    End Sub
    ''' <summary>
    ''' Each constructor passes the entity name to the base class, along with the record index i and
    ''' the user ID where they are given.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectNIDExtraMetraj", PUserID)

    End Sub
    Private disposedValue As Boolean = False        ' To detect redundant calls
    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' The flag is set whether or not disposing is true, so repeated calls do nothing further.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
