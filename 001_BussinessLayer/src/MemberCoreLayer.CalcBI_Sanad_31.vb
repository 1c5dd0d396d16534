' For each type-31 sanad dated from 1400/01/01 that has a user comment, the routine matches the
' member's off-day record by that comment. It requires the nearest earlier validated off-day to
' carry value 2 and needs a condemnation with both dates set. It then prorates the
' specialization's MainCapacity over a day span into SanadCapacity. One SubmitChanges after the
' loop saves every update.
Option Compare Text
Imports DataAccessLayer

Partial Public Class MemberCoreLayer
    Inherits ObjectLayer(Of MemberCore)
    Implements IDisposable

    Public Sub CalcBI_Sanad_31()
        Try
            Dim CM As New Common
            ' Dates are text, so these comparisons only order correctly while every value keeps
            ' the fixed-width yyyy/mm/dd form.
            For Each SanadItem In (From x In Db.MemberCoreSpecializationSanads Where x.SanadDate >= "1400/01/01" And x.BI_MemberSanadType = 31 And x.UserComment <> "").ToList
                PropertyObject = SanadItem.MemberCore1
                Dim SanadComment = SanadItem.UserComment
                Dim NewOffice = (From x In Db.MemberCoreOffDays Where x.MemberCore = SanadItem.MemberCore And x.SanadForUnValidDate = SanadComment).FirstOrDefault
                If NewOffice Is Nothing Then
                    Continue For
                Else
                    ' Filtering on ID below NewOffice.ID and sorting descending picks the closest
                    ' earlier off-day that has a validation comment.
                    Dim MaxNewOffice = (From x In Db.MemberCoreOffDays Where x.MemberCore = SanadItem.MemberCore And x.ID < NewOffice.ID And x.BI_ValidationComment.HasValue Order By x.ID Descending).FirstOrDefault
                    If MaxNewOffice Is Nothing Then
                        Continue For
                    End If
                    If MaxNewOffice.BI_ValidationComment <> 2 Then
                        Continue For
                    End If

                End If
                ' The highest ID wins, so only the member's latest fully dated condemnation is
                ' used.
                Dim BegineDisease = (From x In Db.MemberCoreCondemnations Where x.MemberCore = SanadItem.MemberCore And x.EndInValidDate <> "" And x.BeginInValidDate <> "" Order By x.ID Descending).FirstOrDefault

                If BegineDisease Is Nothing Then
                    Continue For
                End If
                ' Comments holding one of the all-zero date forms are skipped along with blank
                ' ones.
                If Not String.IsNullOrWhiteSpace(SanadComment) And SanadComment <> "0000" And SanadComment <> "0000/00/00" Then
                    Dim ESICourse = (From x In Db.ESICourseDates Where x.MW_Validation = MW_ValidationValue.Active).FirstOrDefault
                    Dim ExecuteDate As String
                    ' The start date is the later of the condemnation begin and the active course
                    ' start.
                    If ESICourse IsNot Nothing AndAlso BegineDisease.BeginInValidDate < ESICourse.FromDate Then
                        ExecuteDate = ESICourse.FromDate
                    Else
                        ExecuteDate = BegineDisease.BeginInValidDate
                    End If


                    ' The end is clamped to the condemnation end, so the span never runs past it.
                    If BegineDisease.EndInValidDate < SanadComment Then
                        SanadComment = BegineDisease.EndInValidDate
                    End If

                    If Not ESICourse Is Nothing Then
                        Dim xBegineDisease = CM.GetEnglishDate(ExecuteDate)
                        Dim xEndDisease = CM.GetEnglishDate(SanadComment)
                        Dim xDays = xEndDisease.Subtract(xBegineDisease)
                        Dim SumOfDays = xDays.TotalDays
                        If SumOfDays > 0 Then

                            Dim SumOfMaxSalary As Decimal = CInt(SanadItem.MemberCoreSpecialization1.MainCapacity)
                            ' With MainCapacity 365000 and 30 days, the result is 1000 × 30 =
                            ' 30000.
                            Dim MaxSalaryAmount As Double = (Convert.ToDouble(SumOfMaxSalary) / 365) * SumOfDays
                            If MaxSalaryAmount > 0 Then

                                SanadItem.SanadCapacity = CInt(MaxSalaryAmount)
                            End If
                        End If

                    End If
                End If

            Next
            ' If anything throws before this point, none of the run's changes are submitted here.
            Db.SubmitChanges()
        Catch ex As Exception
            Throw
        End Try

    End Sub
End Class
