Option Compare Text
Imports DataAccessLayer
Public Class ProjectNIDCopyLayer
    Inherits ObjectLayer(Of ProjectNIDCopy)
    Implements IDisposable

    ''' <summary>
    ''' On Update, recalculates the area and work year, checks reference order, then saves and updates
    ''' the parent ProjectNID record. Other actions go straight to the base save.
    ''' </summary>
    Public Overrides Sub Save(Action As ObjectControl)
        Try
            If Action = ObjectControl.Update Then
                Dim CurrentItem = (From x In Db.ProjectNIDCopies Where x.ID = Me.PropertyObject.ID).FirstOrDefault
                If PropertyObject.DiffMetraj Is Nothing Then PropertyObject.DiffMetraj = 0
                If PropertyObject.DiffFloor Is Nothing Then PropertyObject.DiffFloor = 0
                ' Swaps the stored difference for the new one, e.g. stored total 120 with stored
                ' difference 10 and new difference 15 gives 125.
                Dim MainMetrajCopy As Double = CurrentItem.MainMetrajCopy - CurrentItem.DiffMetraj + PropertyObject.DiffMetraj
                PropertyObject.MainMetrajCopy = MainMetrajCopy

                ' The first four characters must be digits, or Convert.ToInt32 throws.
                If Not String.IsNullOrWhiteSpace(PropertyObject.RequestDateCopy) Then PropertyObject.YearWork = Convert.ToInt32(PropertyObject.RequestDateCopy.Substring(0, 4))

                ' A copy with an empty or "0" reference number is refused while any later copy
                ' (higher ID) of the same ProjectNID has a reference other than "0".
                If String.IsNullOrWhiteSpace(CurrentItem.RefNo) = True Or CurrentItem.RefNo = "0" Then
                    If (From x In Db.ProjectNIDCopies Where x.ProjectNID = Me.PropertyObject.ProjectNID And x.ID > CurrentItem.ID And x.RefNo <> "0" Select x.ID).FirstOrDefault > 0 Then

                        Throw New Exception("شما بدلیل وجود شماره ارجاع های بعدی مجوز ثبت این مورد را ندارید لطفا از طریق ثبت شماره درخواست جدید اقدام فرمایید")
                    End If
                End If

                ' The base save copies the new values onto the tracked CurrentItem, so the stored
                ' difference is kept first.
                Dim StoredDiffMetraj As Double? = CurrentItem.DiffMetraj
                MyBase.Save(Action)


                ' The parent record is loaded and submitted through a new context.
                Db = New DataModelDataContext

                Dim NIDCard As ProjectNID = (From x In Db.ProjectNIDs Where x.ID = Me.PropertyObject.ProjectNID).FirstOrDefault
                NIDCard.MW_SysProjectNID = 5
                ' The log line is added only when the difference changed, and it records the
                ' recalculated total.
                If StoredDiffMetraj <> PropertyObject.DiffMetraj Then
                    Dim CommentsProjectNID As ProjectNID = NIDCard
                    CommentsProjectNID.LastSystemChange += vbNewLine & "مورخه:" & GeneralObject.Today() & " " & "تغییرمتراژ  به " & MainMetrajCopy.ToString & " توسط" & " " & "کاربر:" + (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault
                End If
                Db.SubmitChanges()
                ' Stops here so the base save does not run a second time for Update.
                Exit Sub
            End If
            MyBase.Save(Action)
        Catch ex As Exception
            Throw
        End Try

    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    Public Sub New()
        MyBase.New(0, "ProjectNIDCopy")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectNIDCopy")
    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectNIDCopy", PUserID)
    End Sub


    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
