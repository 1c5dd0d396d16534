' Computes per-member reference values from Persian-calendar date strings: an exponential e-value
' from license age, inactivity delays from license and declaration dates, and a capped count of
' recent company-assignment days. Dates are compared as strings and converted with
' Common.GetEnglishDate before any day arithmetic. The Fill routines are batch jobs that load LINQ
' to SQL rows, call these calculators for each row and write the results back with SubmitChanges.
' The class also gates letter sending by a configured time window and picks the next member for a
' forced plan through a stored procedure. Option Compare Text makes the string < and = comparisons
' below case-insensitive text comparisons.
Option Compare Text
Imports DataAccessLayer
Imports System.Collections.Generic
Imports System.Linq
Imports System.Data
Imports System.Math
Public Class ESIClass
    ''' <summary>
    ''' Earliest date counted by GeteForMember. License dates before it are raised to it. It is
    ''' shared by all callers and defaults to "1369/01/01" when blank.
    ''' </summary>
    Public Shared Property FirstDate As String

    ''' <summary>
    ''' Scale of the e-value and its upper bound. GeteForMember sets it to 3000 when it is zero.
    ''' </summary>
    Public Shared Property MultiNumber As Integer

    ''' <summary>
    ''' Decimal places kept by GeteForMember. It becomes 6 when it is zero.
    ''' </summary>
    Public Shared Property DigityNumber As Integer

    ''' <summary>
    ''' Returns MultiNumber * exp(0.2 * (1 - daysSinceFirstDate / daysSinceLicense)). Any exception,
    ''' including a zero day count when the license was issued today, is swallowed and the function
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function GeteForMember(pMemberID As Decimal) As Nullable(Of Double)
        Try
            Dim DataContext As DataModelDataContext = New DataModelDataContext()
            Dim licenseIssueDate As String = (From x In DataContext.MemberCoreLicenses Where x.MemberCore = Convert.ToDecimal(pMemberID) Select x.IssuingDate).FirstOrDefault

            Dim ESICommon As New Common
            ' The defaults are written into the shared properties, so they persist for every later
            ' call in the process.
            If String.IsNullOrWhiteSpace(FirstDate) Then
                FirstDate = "1369/01/01"
            End If

            If MultiNumber = 0 Then
                MultiNumber = 3000
            End If
            If DigityNumber = 0 Then
                DigityNumber = 6
            End If


            ' This is a lexical comparison of date strings. Clamping keeps the license day count
            ' no larger than the FirstDate count, so Rational is at least 1.
            If Not String.IsNullOrWhiteSpace(licenseIssueDate) Then
                If licenseIssueDate < FirstDate Then
                    licenseIssueDate = FirstDate
                End If
            End If

            Dim licenseDate As Date = ESICommon.GetEnglishDate(licenseIssueDate)
            Dim EFirstDate As Date = ESICommon.GetEnglishDate(FirstDate)

            Dim StartCount As Integer = (Date.Now.Date - EFirstDate).Days
            Dim FinishCount As Integer = (Date.Now.Date - licenseDate).Days

            ' Example: StartCount 10000 and FinishCount 5000 give Rational 2 and Pow -0.2, so the
            ' result is exp(-0.2)*3000 ≈ 2456.19. Because Pow ≤ 0, the result never exceeds
            ' MultiNumber.
            Dim Rational As Decimal = (Convert.ToDecimal(StartCount) / Convert.ToDecimal(FinishCount))
            Dim Pow As Double = (1 - CDbl(Rational)) * 0.2

            Dim Result As Double = Exp(Pow) * MultiNumber

            ' Banker's rounding: a value exactly halfway between two candidates goes to the even
            ' digit.
            Dim Result1 As Decimal = Math.Round(Result, DigityNumber, MidpointRounding.ToEven)
            Return Result1
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Runs only for MW_MemberTask = 1 and returns the member chosen by
    ''' SP_GetNextMemberCoreforForcedPlan, or 0 when the procedure returns nothing. Exceptions are
    ''' rethrown to the caller.
    ''' </summary>
    Public Shared Function GetNextForcedEEJA(o As MemberCoreActivityRequest, ListMemberNOt As String) As Decimal
        Try
            Dim dataContext1 As DataModelDataContext = New DataModelDataContext()
            Dim pProjectNid As Decimal? = o.ProjectNID
            Dim MW_MemberTask As Short? = o.MW_MemberTask
            Dim MW_MemberCourse As Short? = o.MW_MemberCourse
            Dim ReqID As Decimal = o.ID
            Dim DefMetraj As Double? = o.ProjectNID1.MainMetraj
            Dim ListRefNo = (From x In dataContext1.ProjectNIDCopies Where x.ProjectNID = pProjectNid And x.RefNo <> "" And x.RefNo <> "0" And x.RefNo IsNot Nothing And x.DiffMetraj > 0 Select x.DiffMetraj).ToList()
            For Each item In ListRefNo
                DefMetraj = DefMetraj + item
            Next
            Dim City As Integer? = o.ProjectNID1.BI_City
            If o.MW_MemberTask = 1 Then
                ' Takes the first active course-date row without any ordering, so the database
                ' decides which row this is when several are active.
                Dim [cDate] As ESICourseDate = (From x In dataContext1.ESICourseDates Where x.MW_Validation = MW_ValidationValue.Active).FirstOrDefault()
                Dim Result As String = Nothing
                Dim PMainMetrajInfo = o.MemberCoreActivitySanad1.MainMetrajInfo
                ' The procedure call is built as text. Its arguments are course date ID, city,
                ' course, the exclusion list and MainMetrajInfo. The exclusion list becomes an N''
                ' Unicode literal with single quotes doubled, so quotes inside it stay within the
                ' literal.
                Result =
                    (CType(GeneralRule.ExecuteScaller("SP_GetNextMemberCoreforForcedPlan " + [cDate].ID.ToString() + "," + City.ToString() + "," + MW_MemberCourse.ToString() + ",N'" + If(ListMemberNOt, "").Replace("'", "''") + "'," + PMainMetrajInfo.ToString()), String))
                ' A null or blank result becomes "0" so that CDec does not fail.
                If String.IsNullOrWhiteSpace(Result) Then
                    Result = "0"
                End If
                Return CDec(Result)
            Else
                ' Tasks other than 1 return -1 without querying. 0 comes only from an empty
                ' procedure result.
                Return -1
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Letters are allowed when no setting is active yet. The newest active setting blocks letters
    ''' outside its time window. Its holiday flag "2" also blocks letters on dates listed in
    ''' SelnoFenCalander. An empty flag, "1" or any other value allows them.
    ''' </summary>
    Public Shared Function CheckTimeLetter() As Boolean
        Try
            ' Settings are compared with today's date as strings. The highest ID among those
            ' already active is taken as the newest setting.
            Dim dt = GeneralRule.GetData("select ID from LetterSettingToSendTime  where ActiveDate<=  '" & Today() & "'  Order By ID desc")
            If dt.Rows.Count = 0 Then
                Return True
            End If

            ' Re-reads that one setting only if the current time lies between FromTime and
            ' EndTime. No row means the time is outside the window.
            dt = GeneralRule.GetData("select ID,MW_HolidayInclude from LetterSettingToSendTime  where  Id=" & dt.Rows(0)(0) & " and '" & GetSimpleTimeNow() & "' between fromtime and EndTime  Order By ID desc")
            If dt.Rows.Count = 0 Then
                Return False
            End If
            If IsDBNull(dt.Rows(0)("MW_HolidayInclude")) OrElse String.IsNullOrWhiteSpace(dt.Rows(0)("MW_HolidayInclude")) Then
                Return True
            End If

            If dt.Rows(0)("MW_HolidayInclude") = "1" Then
                Return True
            End If
            If dt.Rows(0)("MW_HolidayInclude") = "2" Then
                ' A holiday is matched by comparing FrsDescription with today's date string.
                Dim dtn = GeneralRule.GetData(" select * from SelnoFenCalander  where FrsDescription='" & Today() & "'")
                If dtn.Rows.Count > 0 Then
                    Return False
                Else
                    Return True
                End If
            End If
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns the days still left until the member's license is YParam years old. Once that age is
    ''' reached, it returns the days from the current year's start-date EndDate to the member's
    ''' declare date. A missing license date gives Nothing, and so does any exception.
    ''' </summary>
    Public Shared Function GetDelayForMember(pMemberID As Decimal) As Nullable(Of Integer)
        Dim DeclareDate As String
        Dim ActivityDate As String

        Try
            Dim DataContext As DataModelDataContext = New DataModelDataContext()
            ' YParam is read from the first settings row and defaults to 2 years.
            Dim Y5Parametr = (From x In DataContext.MW_RefParamSettings Select x.YParam).FirstOrDefault
            Dim Year As String = Today().Split("/")(0)

            ' The start-date row for the current Persian year is used only in the aged branch. If
            ' it is missing, reading EndDate throws there and the function returns Nothing.
            Dim StartDateForCalc = (From x In DataContext.BI_RefStartDates Where x.RefYear = Convert.ToInt16(Year)).FirstOrDefault

            If Y5Parametr Is Nothing Then
                Y5Parametr = 2
            End If

            ActivityDate = (From x In DataContext.MemberCoreLicenses Where x.MemberCore = Convert.ToDecimal(pMemberID) Select x.IssuingDate).FirstOrDefault
            If String.IsNullOrWhiteSpace(ActivityDate) Then
                Return Nothing
            End If

            Dim common As Common = New Common()
            Dim myDateTmp = common.GetEnglishDate(ActivityDate)
            Dim ActivityCount As Integer = (Date.Now.Date - myDateTmp).Days
            ' Example: with YParam 2, a license issued 500 days ago returns 730 - 500 = 230.
            If ActivityCount >= (Y5Parametr * 365) Then
                DeclareDate = (From x In DataContext.MemberCoreRefParams Where x.MemberCore = Convert.ToDecimal(pMemberID) Select DeclareDateValue = x.DeclareDate).FirstOrDefault
                ' A member with no declare date is measured up to today.
                If String.IsNullOrWhiteSpace(DeclareDate) Then DeclareDate = Today()
                Dim StartDateForCalc2 = common.GetEnglishDate(StartDateForCalc.EndDate)
                Dim DeclareDate2 = common.GetEnglishDate(DeclareDate)
                Dim DiffNone = (DeclareDate2 - StartDateForCalc2).Days
                ' Declare dates before the start date count as zero delay.
                If DiffNone < 0 Then DiffNone = 0
                Return DiffNone
            Else
                Return (Y5Parametr * 365) - ActivityCount
            End If
        Catch ex As Exception

        End Try

    End Function


    ''' <summary>
    ''' Sums, over the last 365 days, the days the member spent in companies of the listed groups,
    ''' for assignments that ended within that window. The result is capped at 365.
    ''' </summary>
    Public Shared Function GetDelayForCompany(pMemberID As Decimal) As Nullable(Of Integer)
        Dim Out As Integer = 0
        Try
            Dim DataContext As DataModelDataContext = New DataModelDataContext()

            Dim CommonObject As New Common

            ' The cutoff is one year before today, as a Persian date string, so it can be compared
            ' with the stored dates.
            Dim cutoffDay As DateTime = Now.Date.AddDays(-365)
            Dim cutoffDate As String = CommonObject.GetPersinanDate(cutoffDay)

            Dim ListState As New List(Of Short)
            ListState.Add(2)
            ListState.Add(5)
            ListState.Add(6)
            ListState.Add(7)
            ListState.Add(9)
            ListState.Add(10)
            ListState.Add(4)

            ' Only assignments with an unassign date on or after the cutoff qualify. Distinct on
            ' the anonymous type removes rows whose three fields all match.
            Dim CompanyRecords = (From x In DataContext.MemberCoreCompanies Where ListState.Contains(x.MemberCore1.MW_MemberCompanyGroup) And x.MemberCorePersonel = pMemberID And x.UnAssignDate <> "" And x.UnAssignDate IsNot Nothing And x.UnAssignDate >= cutoffDate Select New With {.AssignDate = x.AssignDate, .UnAssignDate = x.UnAssignDate, .MemberCore = x.MemberCore}).Distinct.ToList

            For Each item In CompanyRecords
                Dim Sart1 As String = item.AssignDate
                Dim Finich As String = item.UnAssignDate
                ' Assignments that started before the cutoff are counted from the cutoff only.
                If Sart1 < cutoffDate Then Sart1 = cutoffDate
                Dim Start As Date = CommonObject.GetEnglishDate(Sart1)

                Dim Finish As Date = CommonObject.GetEnglishDate(Finich)
                ' Periods are added separately, so overlapping assignments each count. The Double
                ' TotalDays is implicitly converted when it is added to the Integer.
                Out += (Finish.Subtract(Start)).TotalDays

            Next
        Catch ex As Exception

        End Try

        ' Example: periods of 200 and 250 days sum to 450, which is capped to 365. After an
        ' exception the partial sum is still capped and returned.
        If Out > 365 Then Out = 365
        Return Out
    End Function

    ''' <summary>
    ''' Same calculation as GetDelayForMember, but it reads the plan settings, plan start dates and
    ''' PlanMemberCoreRefParams.
    ''' </summary>
    Public Shared Function GetPlanDelayForMemberByLicense(pMemberID As Decimal) As Nullable(Of Integer)
        Dim DeclareDate As String
        Dim ActivityDate As String

        Try
            Dim DataContext As DataModelDataContext = New DataModelDataContext()
            Dim Y5Parametr = (From x In DataContext.MW_PlanRefParamSettings Select x.YParam).FirstOrDefault
            Dim Year As String = Today().Split("/")(0)

            Dim StartDateForCalc = (From x In DataContext.BI_PlanRefStartDates Where x.RefYear = Convert.ToInt16(Year)).FirstOrDefault

            If Y5Parametr Is Nothing Then
                Y5Parametr = 2
            End If

            ActivityDate = (From x In DataContext.MemberCoreLicenses Where x.MemberCore = Convert.ToDecimal(pMemberID) Select x.IssuingDate).FirstOrDefault
            If String.IsNullOrWhiteSpace(ActivityDate) Then
                Return Nothing
            End If

            Dim common As Common = New Common()
            Dim myDateTmp = common.GetEnglishDate(ActivityDate)
            Dim ActivityCount As Integer = (Date.Now.Date - myDateTmp).Days
            If ActivityCount >= (Y5Parametr * 365) Then
                DeclareDate = (From x In DataContext.PlanMemberCoreRefParams Where x.MemberCore = Convert.ToDecimal(pMemberID) Select DeclareDateValue = x.DeclareDate).FirstOrDefault
                If String.IsNullOrWhiteSpace(DeclareDate) Then DeclareDate = Today()
                Dim StartDateForCalc2 = common.GetEnglishDate(StartDateForCalc.EndDate)
                Dim DeclareDate2 = common.GetEnglishDate(DeclareDate)
                Dim DiffNone = (DeclareDate2 - StartDateForCalc2).Days
                If DiffNone < 0 Then DiffNone = 0
                Return DiffNone
            Else
                Return (Y5Parametr * 365) - ActivityCount
            End If
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Returns the license-based plan delay. An exception while reading or converting it yields
    ''' Nothing.
    ''' </summary>
    Public Shared Function GetPlanDelayForMember(pMemberID As Decimal) As Nullable(Of Integer)
        Try
            Dim DataContext As DataModelDataContext = New DataModelDataContext()
            Dim out1 As Integer = GetPlanDelayForMemberByLicense(pMemberID)
            Return out1

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Stores in each setting the Persian date that lies SliceTime days before now.
    ''' </summary>
    Public Shared Sub FillMaxDateInBI_RefSliceTimeSetting()
        Try
            Dim DataContext As DataModelDataContext = New DataModelDataContext()
            Dim CommonObject As New Common
            Dim AllItems = DataContext.BI_RefSliceTimeSettings.ToList
            For Each item In AllItems
                item.MaxDate = CommonObject.GetPersinanDate(Date.Now.AddDays(item.SliceTime * -1))
            Next

            ' A single SubmitChanges writes all rows, and a failure is rethrown.
            DataContext.SubmitChanges()

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes NoneActive, NoneActiveCo and eValue for this year's reference rows that have a
    ''' member. Every failure is swallowed.
    ''' </summary>
    Public Shared Sub FillNoneActive()
        Try
            Dim dateContext As DataModelDataContext = New DataModelDataContext()
            Dim ThisYear As String = Today().Split("/"c)(0)
            Dim list = (From x In dateContext.MemberCoreRefParams Where x.BI_RefStartDate1.RefYear = ThisYear And x.MemberCore.HasValue).ToList
            For Each item In list
                Try
                    item.NoneActive = 0
                Catch ex As Exception
                    item.NoneActive = 0
                End Try
                Try
                    ' Each value is computed in its own Try, so one failing calculation does not
                    ' stop the others for the same row.
                    item.NoneActiveCo = GetDelayForCompany(item.MemberCore)
                Catch ex As Exception
                    item.NoneActiveCo = 0
                End Try
                Try
                    ' If the e-value throws, the row keeps its previous eValue.
                    item.eValue = GeteForMember(item.MemberCore)
                Catch ex As Exception
                End Try

                ' Saving after each row commits earlier rows even if a later row fails.
                dateContext.SubmitChanges()
            Next
            dateContext.SubmitChanges()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes NoneActive and eValue for every reference row that has a member, in every year,
    ''' saving each row separately.
    ''' </summary>
    Public Shared Sub FillEValueActive()
        Try
            Dim DateContext As DataModelDataContext = New DataModelDataContext()
            Dim list = (From x In DateContext.MemberCoreRefParams Where x.MemberCore.HasValue).ToList
            For Each item In list
                Try
                    Try
                        item.NoneActive = GetDelayForMember(item.MemberCore)
                    Catch ex As Exception
                        item.NoneActive = 0
                    End Try
                    item.eValue = GeteForMember(item.MemberCore)
                    DateContext.SubmitChanges()
                Catch ex As Exception
                    ' A failed row is reloaded from the database, overwriting its pending values,
                    ' so that later SubmitChanges calls do not resend them and fail again.
                    DateContext.Refresh(System.Data.Linq.RefreshMode.OverwriteCurrentValues, item)

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
