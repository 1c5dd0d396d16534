' Recalculates the prorated capacity of a member's type-31 sanads by following each sanad's
' comment date to an off-day record, then to the latest condemnation period. Only sanads whose
' preceding validated off-day has comment 2 are recalculated. A sanad is also skipped if the
' member has no condemnation with both begin and end dates. Edited sanads are tracked by Db and
' saved together after the loop.
Option Compare Text
Imports DataAccessLayer
Partial Public Class MemberCoreLayer
    Inherits ObjectLayer(Of MemberCore)
#Region "List و Search"
    Public Sub recalcmemberCore(pMemberCoreID As Decimal, Optional pAllDay As Boolean = True)
        Try
            Dim acm As New Common
            Dim newCourseDate As ESICourseDate
            ' UserComment holds a date string, used below as the end of the counted period.
            Dim data = From x In Db.MemberCoreSpecializationSanads Where x.MemberCore = pMemberCoreID And x.SanadDate >= "1400/01/01" And x.BI_MemberSanadType = 31 And x.UserComment <> ""

            For Each item In data.ToList
                PropertyObject = item.MemberCore1
                Dim tenPercent As String = item.UserComment
                ' Links the sanad to an off-day through that date; without a match the sanad is
                ' left unchanged.
                Dim validitySanad = (From x In Db.MemberCoreOffDays Where x.MemberCore = item.MemberCore And x.SanadForUnValidDate = tenPercent).FirstOrDefault
                If validitySanad Is Nothing Then Continue For
                ' Looks for the nearest earlier off-day that has a validation comment, by lower
                ' ID.
                Dim lastOffDay = (From x In Db.MemberCoreOffDays Where x.MemberCore = item.MemberCore And x.ID < validitySanad.ID And x.BI_ValidationComment.HasValue Order By x.ID Descending).FirstOrDefault
                If lastOffDay Is Nothing Then Continue For
                If lastOffDay.BI_ValidationComment <> 2 Then Continue For
                Dim dataIn = (From x In Db.MemberCoreCondemnations Where x.MemberCore = item.MemberCore And x.EndInValidDate <> "" And x.BeginInValidDate <> "" Order By x.ID Descending).FirstOrDefault
                If dataIn Is Nothing Then Continue For
                If String.IsNullOrWhiteSpace(tenPercent) = False And tenPercent <> "0000" And tenPercent <> "0000/00/00" Then
                    newCourseDate = (From x In Db.ESICourseDates Where x.MW_Validation = MW_ValidationValue.Active).FirstOrDefault
                    Dim FromDate As String
                    ' These are string comparisons of date texts, so begin and end dates must
                    ' share one zero-padded format.
                    If newCourseDate IsNot Nothing AndAlso dataIn.BeginInValidDate < newCourseDate.FromDate Then
                        FromDate = newCourseDate.FromDate
                    Else
                        FromDate = dataIn.BeginInValidDate
                    End If

                    ' Caps the end at the condemnation's end date.
                    If dataIn.EndInValidDate < tenPercent Then
                        tenPercent = dataIn.EndInValidDate
                    End If

                    ' pAllDay discards both clamps and counts the whole condemnation period.
                    If pAllDay = True Then
                        FromDate = dataIn.BeginInValidDate
                        tenPercent = dataIn.EndInValidDate
                    End If

                    Dim miladi As DateTime
                    Dim miladiTo As DateTime
                    Dim CourseDays As TimeSpan
                    Dim TotalDay As Double

                    ' With no active course date, no days are counted and the capacity stays as it
                    ' was.
                    If newCourseDate IsNot Nothing Then

                        miladi = acm.GetEnglishDate(FromDate)
                        miladiTo = acm.GetEnglishDate(tenPercent)
                        CourseDays = miladiTo.Subtract(miladi)
                        TotalDay = CourseDays.TotalDays

                        If TotalDay > 0 Then

                            Dim MainCapacity As Decimal = item.MemberCoreSpecialization1.MainCapacity

                            ' For example, MainCapacity 730 over 73 days gives 730 / 365 × 73 =
                            ' 146.
                            Dim finalcap = Convert.ToDouble(MainCapacity) / 365.0 * TotalDay

                            If finalcap > 0 Then
                                ' CInt rounds to the nearest integer, with halves going to the
                                ' even number.
                                item.SanadCapacity = CInt(finalcap)
                            End If
                        End If
                    End If
                End If
            Next
            ' A single submit at the end means an exception leaves all edits unsaved.
            Db.SubmitChanges()
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
