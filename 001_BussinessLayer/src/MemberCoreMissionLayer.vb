' Wraps MemberCoreMission records on top of ObjectLayer, passing a fixed object name to each base
' constructor. On insert, Save first checks for an existing mission row for the same MemberCore
' and, if found, updates its MissionInMonth and audit fields instead of inserting. Otherwise it
' fills a blank Description from the parent MemberCore before calling the base Save. Dispose only
' sets the disposed flag.
Option Compare Text
Imports BussinessLayer.GeneralObject
Imports DataAccessLayer

Public Class MemberCoreMissionLayer
    Inherits ObjectLayer(Of MemberCoreMission)
    Implements IDisposable
    Private disposedValue As Boolean = False        ' To detect redundant calls

    Public Overrides Sub Save(ByVal Action As DataAccessLayer.ObjectControl)
        Try
            If Action = ObjectControl.Insert Then
                ' FirstOrDefault yields 0 when no row exists for this MemberCore, so the check
                ' below falls through to a normal insert.
                With New With {Key .ID = (From X In Db.MemberCoreMissions Where X.MemberCore = PropertyObject.MemberCore Select X.ID).FirstOrDefault}
                    If .ID > 0 Then
                        Dim MemberCoreMission = (From X In Db.MemberCoreMissions Where X.ID = .ID).FirstOrDefault
                        If MemberCoreMission IsNot Nothing Then
                            MemberCoreMission.MissionInMonth = PropertyObject.MissionInMonth
                            MemberCoreMission.ModifiedDate = Today()
                            MemberCoreMission.Modifier = Me.UserTableID
                            Db.SubmitChanges()
                            ' Returning here skips MyBase.Save, so no second row is created for
                            ' the same MemberCore.
                            Exit Sub
                        End If
                    End If
                End With
            End If

            If Action <> ObjectControl.Delete Then
                ' A blank or whitespace Description takes the parent MemberCore's Description, or
                ' Nothing if no such row exists.
                If String.IsNullOrWhiteSpace(PropertyObject.Description) Then
                    PropertyObject.Description = (From X In Db.MemberCores Where X.ID = PropertyObject.MemberCore Select X.Description).FirstOrDefault
                End If
            End If
            MyBase.Save(Action)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub New()
        MyBase.New(0, "MemberCoreMission")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreMission")
    End Sub
    Public Sub New(ByVal i As Integer, PUserID As Integer)
        MyBase.New(i, "MemberCoreMission", PUserID)
    End Sub
    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
