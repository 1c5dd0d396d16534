' Saves and deletes paid-metraj records, with extra bookkeeping when the record's type is
' BondInMetraj. On Insert of that type, Save validates the input and works out how much metraj the
' project already has. It then creates a ProjectNIDCopy holding the added metraj and clones the
' project's unlinked activities onto it. It saves the record, links the copy back through ExtraNO,
' and rebuilds the project's unconfirmed FreeType sanad rows. On Delete of that type, it removes
' the linked copy and its DocumentOfOwnership activities before deleting the record.
Option Compare Text

Public Class PaidProjectNIDInMetrajLayer
    Inherits BussinessLayer.ObjectLayer(Of DataAccessLayer.PaidProjectNIDInMetraj)
    Implements IDisposable
    Private disposedValue As Boolean
    Public Overrides Sub Save(ByVal Action As DataAccessLayer.ObjectControl)
        Try
            If Action = DataAccessLayer.ObjectControl.Delete Then
                ' The type check below reads PropertyObject after GetOne is called with the
                ' record's ID, rather than relying on whatever the caller filled in.
                Me.GetOne(PropertyObject.ID)
                If PropertyObject.MW_PaidMetrajType = DataAccessLayer.enuMW_PaidMetrajType.BondInMetraj Then

                    ' The copy is found through ExtraNO, which the Insert branch sets to this
                    ' record's ID.
                    Dim obj As DataAccessLayer.ProjectNIDCopy = (From x As DataAccessLayer.ProjectNIDCopy In Db.ProjectNIDCopies Where x.ExtraNO = PropertyObject.ID).FirstOrDefault
                    If obj IsNot Nothing Then
                        Db.MemberCoreActivities.DeleteAllOnSubmit((From x As DataAccessLayer.MemberCoreActivity In Db.MemberCoreActivities Where x.ProjectNIDCopy = obj.ID And x.MW_FreeType = DataAccessLayer.enuMW_FreeType.DocumentOfOwnership).ToList)
                        Db.ProjectNIDCopies.DeleteOnSubmit(obj)
                    End If
                    ' The cascade is submitted before the base delete, and Exit Sub keeps the
                    ' general base Save at the end from running a second time.
                    Db.SubmitChanges()
                    MyBase.Save(DataAccessLayer.ObjectControl.Delete)
                    Exit Sub
                End If

            End If
            If Action = DataAccessLayer.ObjectControl.Insert Then
                Dim d As New GeneralObject
                If PropertyObject.MW_PaidMetrajType = DataAccessLayer.enuMW_PaidMetrajType.BondInMetraj Then

                    ' The result is Nothing both when no type row matches and when its
                    ' BI_ProjectReqType column is null; either case aborts the insert.
                    Dim type As Integer? = (From c As DataAccessLayer.MW_PaidMetrajType In Db.MW_PaidMetrajTypes Where c.ID = PropertyObject.MW_PaidMetrajType).Select(Function(x) x.BI_ProjectReqType).FirstOrDefault
                    If type Is Nothing Then Throw New Exception("درخواست بنا در نوع کسورات مشخص شده ثبت نشده است")
                    ' If no ProjectNID row matches, FirstOrDefault gives Nothing and CInt turns it
                    ' into 0.
                    Dim Metraj As Integer = CInt((From x As DataAccessLayer.ProjectNID In Db.ProjectNIDs Where x.ID = PropertyObject.ProjectNID).Select(Function(x) x.TotalMetraj).FirstOrDefault)

                    ' Only copies with a RefNo that is neither empty nor "0" count, and only their
                    ' positive differences are added. Example: TotalMetraj 200 with copy
                    ' differences 30 and -10 gives Metraj 230.
                    For Each x As DataAccessLayer.ProjectNIDCopy In (From k As DataAccessLayer.ProjectNIDCopy In Db.ProjectNIDCopies Where k.ProjectNID = PropertyObject.ProjectNID And k.RefNo <> "" And k.RefNo <> "0").ToList
                        If x.DiffMetraj > 0 Then
                            Metraj = Metraj + x.DiffMetraj
                        End If

                    Next


                    If PropertyObject.TotalMetrajProjectNID Is Nothing Then
                        Throw New Exception("متراژ کل را وارد فرمایید")

                    End If

                    If String.IsNullOrWhiteSpace(PropertyObject.RefNoBefore) Then
                        Throw New Exception("شماره درخواست را وارد فرمایید")

                    End If
                    If String.IsNullOrWhiteSpace(PropertyObject.ReqDate) Then
                        Throw New Exception("تاریخ درخواست را وارد فرمایید")

                    End If
                    ' The new total must exceed the accumulated metraj. Following the example, a
                    ' total of 250 passes and gives DiffMetraj 20, while a total of 230 throws
                    ' with 230 in the message.
                    If (PropertyObject.TotalMetrajProjectNID - Metraj) <= 0 Then
                        Throw New Exception("متراژ کل راباید از عدد ذیل بیشتر باشد" & vbCrLf & Metraj.ToString)

                    End If

                    ' Defaulting to 0 keeps DiffFloor on the new copy from being null.
                    If PropertyObject.TotalFloorProjectNID Is Nothing Then PropertyObject.TotalFloorProjectNID = 0
                    Dim newdiffmetraj As Integer? = PropertyObject.TotalMetrajProjectNID - Metraj
                    Dim obj As New DataAccessLayer.ProjectNIDCopy With {
                       .ProjectNID = PropertyObject.ProjectNID,
                        .RefNo = PropertyObject.RefNoBefore,
                         .DiffMetraj = PropertyObject.TotalMetrajProjectNID - Metraj,
                        .DiffFloor = PropertyObject.TotalFloorProjectNID,
                         .CreatedDate = GeneralObject.Today,
                         .Creator = UserTableID,
                         .MainMetrajCopy = PropertyObject.TotalMetrajProjectNID,
                        .RequestDateCopy = PropertyObject.ReqDate,
                         .BI_ProjectReqTypeCopy = type,
                        .MW_ProjectStatuseCopy = DataAccessLayer.enuMW_ProjectStatuse.DocumentOfOwnership,
                        .FinalDateCopy = PropertyObject.ReqDate & "  ثبت در شناسنامه ملکی "}
                    Db.ProjectNIDCopies.InsertOnSubmit(obj)

                    ' Only activities not yet tied to any copy are cloned. Each clone gets zero
                    ' capacity and coefficient, is linked to the new copy through the navigation
                    ' property, and points back to its source through MemberCoreActivityParent.
                    For Each c As DataAccessLayer.MemberCoreActivity In (From x As DataAccessLayer.MemberCoreActivity In Db.MemberCoreActivities Where x.ProjectNID = PropertyObject.ProjectNID And x.ProjectNIDCopy.HasValue = False).ToList
                        Dim n As New DataAccessLayer.MemberCoreActivity
                        d.CopyObjectForUpdateNotZeroValue(c, n)
                        n.ProjectCapacity = 0
                        n.ProjectTaskCoff = 0
                        n.ProjectNIDCopy1 = obj
                        n.MW_Activitystatuse = DataAccessLayer.enuMW_Activitystatus.Sanad
                        n.ActivityDate = PropertyObject.ReqDate
                        n.RegisterTime = "00:00"
                        n.FreeComment = "واحد شناسنامه ملکی"
                        n.MW_FreeType = DataAccessLayer.enuMW_FreeType.DocumentOfOwnership
                        n.MW_FreeMethode = DataAccessLayer.enuMW_FreeMethode.TextInDocument
                        n.AccordingRefNO = obj.RefNo
                        n.MemberCoreActivityParent = c.ID
                        n.MW_ProjectNIDCalcByUser = DataAccessLayer.enuMW_ProjectNIDCalcByUser.ProjectNIDInMetraj
                        Db.MemberCoreActivities.InsertOnSubmit(n)
                    Next
                    ' The base save runs before ExtraNO is assigned, so ExtraNO takes the record's
                    ' ID as it stands after saving.
                    MyBase.Save(Action)
                    obj.ExtraNO = PropertyObject.ID
                    Db.SubmitChanges()
                    ' Sanad rows whose owner confirmation date is empty or null are dropped so
                    ' they can be regenerated. Rows that already carry a confirmation date are
                    ' kept.
                    Dim acts = (From x As DataAccessLayer.MemberCoreActivitySanad In Db.MemberCoreActivitySanads Where x.ProjectNID = PropertyObject.ProjectNID And x.MW_TariffGroupProjectType = DataAccessLayer.enuMW_TariffGroupProjectType.FreeType And (x.DateConfirmFishOwner = "" Or x.DateConfirmFishOwner Is Nothing)).ToList
                    If acts.Count > 0 Then
                        Db.MemberCoreActivitySanads.DeleteAllOnSubmit(acts)
                        Db.SubmitChanges()
                    End If

                    Dim mm As New MemberCoreActivityRequestLayer
                    ' Regeneration happens after the new copy and its activities have been
                    ' submitted.
                    mm.SaveMemberCoreActivitySanadForTech(PropertyObject.ProjectNID, GeneralObject.Today)
                    Exit Sub
                End If
            End If

            ' Reached for Update, for any action on records of another type, and for Delete of
            ' other types.
            MyBase.Save(Action)
        Catch ex As Exception
            ' A bare Throw rethrows the exception with its original stack trace.
            Throw

        End Try

    End Sub
    ''' <summary>
    ''' The constructors pass the table name to the base layer. This one uses user 0.
    ''' </summary>
    Sub New()
        MyBase.New(0, "PaidProjectNIDInMetraj")
    End Sub
    Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "PaidProjectNIDInMetraj")
    End Sub
    Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "PaidProjectNIDInMetraj", PUserID)
    End Sub
    ''' <summary>
    ''' No resources are held, so Dispose only records that it ran.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub
    Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
