' Keeps a request's paid total current when a payment line with a returned amount is inserted.
' Save sums the stored values and returns of the lines on the same request and adds the new line's
' own figures. It then writes the balance to the parent request and, if the parent has no earlier
' paid value, queues removal of its matching total-list rows. The base save then runs. Other
' actions go straight to the base save.
Option Compare Text

Public Class MemberCoreActivityRequestToPayLayer
    Inherits ObjectLayer(Of DataAccessLayer.MemberCoreActivityRequestToPay)
    Implements IDisposable

    Public Overrides Sub Save(Action As DataAccessLayer.ObjectControl)
        Dim TSUM, PMCV, D As Nullable(Of Long)

        Try
            ''''MemberCoreActivityRequest
            If Action = DataAccessLayer.ObjectControl.Insert Then
                Dim MCR As DataAccessLayer.MemberCoreActivityRequest
                ' Only inserts with a positive returned amount touch the parent request; all other
                ' inserts are saved unchanged.
                If Me.PropertyObject.ReturnValue > 0 Then
                    MCR = (From x In Db.MemberCoreActivityRequests Where x.ID = Me.PropertyObject.MemberCoreActivityRequest).FirstOrDefault

                    ' A negative request ID is looked up by its absolute value, so ID -7 finds
                    ' request 7.
                    If Me.PropertyObject.MemberCoreActivityRequest < 0 Then
                        MCR = (From x In Db.MemberCoreActivityRequests Where x.ID = Me.PropertyObject.MemberCoreActivityRequest * -1).FirstOrDefault
                    End If

                    Try
                        ' Each sum takes in the line being saved, which is not stored yet, and stays
                        ' Nothing only when its query fails.
                        TSUM = If((From x In Db.MemberCoreActivityRequestToPays Where x.MemberCoreActivityRequest = Me.PropertyObject.MemberCoreActivityRequest And x.MemberCoreValue.HasValue = True).Select(Function(x) x.MemberCoreValue).Sum, 0) + If(Me.PropertyObject.MemberCoreValue, 0)

                    Catch ex As Exception

                    End Try

                    Try
                        ' Example: stored returns of 100 plus this line's 50 give D = 150.
                        D = If((From x In Db.MemberCoreActivityRequestToPays Where x.MemberCoreActivityRequest = Me.PropertyObject.MemberCoreActivityRequest And x.ReturnValue.HasValue = True).Select(Function(x) x.ReturnValue).Sum, 0) + Me.PropertyObject.ReturnValue
                    Catch ex As Exception

                    End Try


                    ' Comparing a Nothing difference gives Nothing, which takes the Else branch,
                    ' so a failed sum or a negative balance stores PMCV, which is Nothing here.
                    ' Example: paid 500, returned 200 gives 300.
                    If TSUM - D >= 0 Then
                        MCR.PaidMemberCoreValue = TSUM - D
                    Else
                        MCR.PaidMemberCoreValue = PMCV

                    End If

                    ' A balance of exactly zero, such as 300 paid and 300 returned, is stored as
                    ' Nothing rather than 0.
                    If MCR.PaidMemberCoreValue = 0 Then
                        MCR.PaidMemberCoreValue = Nothing
                    End If

                    If MCR.PaidBeforeMemberCore Is Nothing Then
                        ' DeleteAllOnSubmit only queues these rows; they are removed when the data
                        ' context submits its changes.
                        Db.MemberCoreActivityRequestTotalListToPays.DeleteAllOnSubmit(Db.MemberCoreActivityRequestTotalListToPays.Where(Function(x) x.MemberCoreActivityRequest = Me.PropertyObject.MemberCoreActivityRequest And x.BI_MemberCoreToPay = Me.PropertyObject.BI_MemberCoreToPay).ToList)
                    End If
                End If

            End If
            ' Reached for every action, after any parent changes made above.
            MyBase.Save(Action)
        Catch ex As Exception

            ' Rethrows with the original stack trace kept.
            Throw
        End Try
    End Sub
    Public Sub New()
        ' The parameterless form passes user ID 0 to the base.
        MyBase.New(0, "MemberCoreActivityRequestToPay")
    End Sub

    Public Sub New(PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreActivityRequestToPay")
    End Sub

    Private disposedValue As Boolean = False

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' Setting the flag makes repeated calls do nothing; no resources are released here.
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
