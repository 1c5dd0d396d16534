' Looks up BI_TariffGroupProject IDs by floor count, metraj, member task, member course and
' activation date, and checks the activation-date fields before a save. Save validates and fills
' ActivityTariffDate, then hands off to the ObjectLayer base. The GetBI_TariffGroupProjectID
' family builds SQL text, runs it through DataAccessLayer.GeneralRule.ExecuteScaller and turns the
' scalar into a nullable ID. Most lookups first choose the latest BI_ActivityTariffDate whose
' Description is not after the activation date, then filter BI_TariffGroupProject by it. Inputs go
' through SqlText and SqlNumber before they are concatenated into a query. Only the main lookup
' writes its last query to ESIErrorLogs when no usable ID comes back.
Option Compare Text
Imports DataAccessLayer
Public Class BI_TariffGroupProjectLayer
    Inherits ObjectLayer(Of BI_TariffGroupProject)
    Implements IDisposable

    ''' <summary>
    ''' Validation runs only for inserts and updates, so a delete reaches MyBase.Save without any
    ''' activation-date check. Any exception, including the validation ones, is rethrown with its
    ''' original stack.
    ''' </summary>
    Public Overrides Sub Save(Action As ObjectControl)
        Try
            If Action <> ObjectControl.Delete Then
                ' Member tasks 19 and 20 carry the activation date directly as text in
                ' ActivityTariffDate. Every other member task must reference a
                ' BI_ActivityTariffDate row instead.
                If PropertyObject.MW_MemberTask = 19 Or PropertyObject.MW_MemberTask = 20 Then
                    If String.IsNullOrWhiteSpace(PropertyObject.ActivityTariffDate) Then
                        Throw New Exception("ورود تاریخ فعال سازی الزامی می باشد")
                    End If
                Else
                    If PropertyObject.BI_ActivityTariffDate Is Nothing Then
                        Throw New Exception("انتخاب تاریخ فعال سازی الزامی می باشد")
                    Else
                        ' Copies the Description of the referenced BI_ActivityTariffDates row into
                        ' ActivityTariffDate, so both kinds of record end up with a text date. If
                        ' no row has that ID, FirstOrDefault yields Nothing and ActivityTariffDate
                        ' is cleared.
                        PropertyObject.ActivityTariffDate = Db.BI_ActivityTariffDates.Where(Function(x) x.ID = PropertyObject.BI_ActivityTariffDate).Select(Function(x) x.Description).FirstOrDefault
                    End If
                End If

            End If
            MyBase.Save(Action)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Normalises a date string to a slash-separated, zero-padded layout. Blank input and "1/1/1"
    ''' give "", and a 10-character value is treated as already formatted and returned as is.
    ''' </summary>
    Private Function GetStandarddate(p1 As String) As String
        Try
            If (String.IsNullOrWhiteSpace(p1)) Then
                Return ""
            End If
            If (p1 = "1/1/1") Then
                Return ""
            End If
            Dim GetDate As String
            If (p1.Length = 10) Then
                Return p1
            Else
                ' A value containing a time part is parsed with DateValue and replaced by the
                ' result of GetPersinanDate. If parsing fails, the text before the first space is
                ' returned instead.
                If p1.Contains(":") = True Then
                    Try
                        Dim dt As Date = DateValue(p1)
                        Dim o As New DataAccessLayer.Common
                        p1 = o.GetPersinanDate(dt)
                    Catch ex As Exception
                        Return p1.Split(" "c)(0)
                    End Try
                End If
                If p1.StartsWith("1400") Then
                    If p1.Contains("/") Then
                        If p1.Split("/"c)(0).StartsWith("1400") = False Then
                            GetDate = "1400" & "/" & IIf(Convert.ToInt32(p1.Split("/"c)(1)) < 10, "0" & Convert.ToInt32(p1.Split("/"c)(1)).ToString, Convert.ToInt32(p1.Split("/"c)(1)).ToString) & "/" & IIf(Convert.ToInt32(p1.Split("/"c)(2)) < 10, "0" & Convert.ToInt32(p1.Split("/"c)(2)).ToString, Convert.ToInt32(p1.Split("/"c)(2)).ToString)
                        Else
                            Return p1
                        End If
                    Else
                        ' Handles an unseparated yyyymmdd value, for example "14000507" becomes
                        ' "1400/05/07". An input shorter than 8 characters makes Substring throw,
                        ' and the outer Catch then returns p1 unchanged.
                        GetDate = p1.Substring(0, 4) & "/" & p1.Substring(4, 2) & "/" & p1.Substring(6, 2)
                    End If
                    Return GetDate
                Else
                    If p1.Contains("/") Then
                        ' Expands a two-digit year and pads the month and day, for example
                        ' "99/5/7" gives "1399/05/07". Non-numeric parts make Convert.ToInt32
                        ' throw, so the input comes back unchanged.
                        If p1.Split("/"c)(0).StartsWith("13") = False Then
                            GetDate = "13" & p1.Split("/"c)(0) & "/" & IIf(Convert.ToInt32(p1.Split("/"c)(1)) < 10, "0" & Convert.ToInt32(p1.Split("/"c)(1)).ToString, Convert.ToInt32(p1.Split("/"c)(1)).ToString) & "/" & IIf(Convert.ToInt32(p1.Split("/"c)(2)) < 10, "0" & Convert.ToInt32(p1.Split("/"c)(2)).ToString, Convert.ToInt32(p1.Split("/"c)(2)).ToString)
                        Else
                            Return p1
                        End If
                    Else
                        GetDate = p1.Substring(0, 4) & "/" & p1.Substring(4, 2) & "/" & p1.Substring(6, 2)
                    End If
                    Return GetDate
                    End If
            End If
            Return p1

        Catch ex As Exception
            ' Any failure while reshaping returns the input as received rather than raising an
            ' error.
            Return p1
        End Try


    End Function

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, for example "a'b"
    ''' becomes "a''b". Nothing stays Nothing, and the &amp; operator later treats it as an empty
    ''' string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then
            Return Nothing
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Passes the text through unchanged when it parses as an invariant-culture decimal, for
    ''' example "12.5", and returns the literal NULL otherwise. "NULL between MinFloor and MaxFloor"
    ''' is never true in SQL, so a bad number yields no rows rather than a syntax error.
    ''' </summary>
    Private Shared Function SqlNumber(value As String) As String
        Dim number As Decimal
        If Decimal.TryParse(value, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, number) Then
            Return value
        End If
        Return "NULL"
    End Function

    ''' <summary>
    ''' Finds the tariff group ID for the given inputs. It returns Nothing when no row is found or
    ''' the scalar is blank, and 0 when the stored ID is 0. Each of these failures writes the last
    ''' query to ESIErrorLogs first.
    ''' </summary>
    Public Function GetBI_TariffGroupProjectID(pMetraj As String, pMaxFloor As String, pMW_MemberTask As String, pMW_MemberCourse As String, pActivateDate As String, pBI_ProjectReqType As Integer?, pProjectNID As ProjectNID) As Integer?
        Dim query As String
        Dim ActivityTariffDate As BI_ActivityTariffDate

        Try
            ' A blank activation date defaults to GeneralObject.Today, so every query below has a
            ' date to compare against.
            If String.IsNullOrWhiteSpace(pActivateDate) Then
                pActivateDate = GeneralObject.Today
            End If
            ActivityTariffDate = Db.BI_ActivityTariffDates.OrderByDescending(Function(t) t.Description).FirstOrDefault()
            If pActivateDate = ActivityTariffDate.Description Or pActivateDate = GeneralObject.Today Then
                If Not pProjectNID Is Nothing Then
                    If Not String.IsNullOrWhiteSpace(pProjectNID.RegisterInOffice) Then
                    End If
                End If
            End If
            ' Sanitising happens only at this point, so the original pMW_MemberTask text is gone
            ' from here on. A value that became "NULL" or has decimals makes the later
            ' Convert.ToInt32 throw, and the outer Catch rethrows it.
            pActivateDate = SqlText(pActivateDate)
            pMaxFloor = SqlNumber(pMaxFloor)
            pMetraj = SqlNumber(pMetraj)
            pMW_MemberCourse = SqlNumber(pMW_MemberCourse)
            pMW_MemberTask = SqlNumber(pMW_MemberTask)
            Dim x As Object = Nothing
            ' Option Compare Text makes these string comparisons case-insensitive. The comparison
            ' is against the sanitised text, so "20" matches but " 20" does not.
            If pMW_MemberTask = "20" Or pMW_MemberTask = "19" Then
                ' For member tasks 19 and 20 the date comes from BI_TariffGroupProject's own
                ' ActivityTariffDate text, namely the latest one not after pActivateDate for this
                ' member task. The row must then have type 15 and course 6. Text comparison orders
                ' dates correctly only when they share a fixed-width, zero-padded layout.
                query = "declare @ActivityTariffDate nvarchar(250);  select top 1 @ActivityTariffDate=ActivityTariffDate from BI_TariffGroupProject  where ActivityTariffDate<='" & pActivateDate & "' and MW_MemberTask=" & pMW_MemberTask & "  Order By  ActivityTariffDate desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where ActivityTariffDate=@ActivityTariffDate and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=15 and " & pMaxFloor & " between MinFloor and MaxFloor and " & pMetraj & " between MinMetraj and MaxMetraj and MW_MemberTask=" & pMW_MemberTask & " and MW_MemberCourse=6"

                x = DataAccessLayer.GeneralRule.ExecuteScaller(query)
                ' Logging is wrapped in its own Try so that a failed insert, or a Nothing
                ' pProjectNID, cannot stop the method from returning Nothing.
                If x Is Nothing Then
                    Try
                        Dim e As New ESIErrorLog
                        e.NID = pProjectNID.NID
                        e.ErrorSubSystem = query
                        e.CreatedDate = GeneralObject.Today
                        Db.ESIErrorLogs.InsertOnSubmit(e)
                        Db.SubmitChanges()
                    Catch ex As Exception

                    End Try
                    Return Nothing
                Else
                    Return Convert.ToInt32(x)

                End If
            Else
                ' The tariff group type is chosen by member task. When none exists, a placeholder
                ' with ID 0 makes the queries match only date rows without a type and group rows
                ' of type 0.
                Dim tariffGroupType = (From t In Db.MW_TariffGroupProjectTypes Where t.MW_MemberTask = pMW_MemberTask).FirstOrDefault


                If tariffGroupType Is Nothing Then
                    tariffGroupType = New MW_TariffGroupProjectType
                    tariffGroupType.ID = 0
                End If
                If Not pBI_ProjectReqType.HasValue Then

                    ' The @ID lookup takes the newest BI_ActivityTariffDate not after the
                    ' activation date that is either untyped or specific to this type. For
                    ' example, with rows "1399/01/01" (untyped) and "1400/01/01" (type 7) and a
                    ' date of "1400/06/01" with type 7, the second row wins. If no row qualifies,
                    ' @ID stays NULL and nothing matches.
                    query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")  Order By  Description desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=" & tariffGroupType.ID.ToString & " and " & pMaxFloor & " between MinFloor and MaxFloor and " & pMetraj & " between MinMetraj and MaxMetraj and MW_MemberTask=" & pMW_MemberTask
                    ' The course filter applies only when the member task number is below 3, so
                    ' for 3 and above groups of any course qualify.
                    If Convert.ToInt32(pMW_MemberTask) < 3 Then
                        query += " and MW_MemberCourse=" & pMW_MemberCourse
                    End If
                    x = DataAccessLayer.GeneralRule.ExecuteScaller(query)


                    If x Is Nothing Then
                        ' This is the second step of the fallback, used when no band contains the
                        ' metraj. It keeps the floor range and orders candidates by ascending
                        ' MaxMetraj, so the smallest band above the metraj comes first. For
                        ' example, a metraj of 900 with bands ending at 1000 and 2000 gives the
                        ' 1000 band.
                        query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")   Order By  Description desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=" & tariffGroupType.ID.ToString & " and " & pMaxFloor & " between MinFloor and MaxFloor and MaxMetraj>" & pMetraj & " and MW_MemberTask=" & pMW_MemberTask
                        If Convert.ToInt32(pMW_MemberTask) < 3 Then
                            query += " and MW_MemberCourse=" & pMW_MemberCourse
                        End If
                        query += " Order by MaxMetraj asc"
                        x = DataAccessLayer.GeneralRule.ExecuteScaller(query)
                        If x Is Nothing Then
                            ' This is the third step, which drops the metraj condition and matches
                            ' on floor range alone.
                            query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")   Order By  Description desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=" & tariffGroupType.ID.ToString & " and " & pMaxFloor & " between MinFloor and MaxFloor and MW_MemberTask=" & pMW_MemberTask
                            If Convert.ToInt32(pMW_MemberTask) < 3 Then
                                query += " and MW_MemberCourse=" & pMW_MemberCourse
                            End If
                            x = DataAccessLayer.GeneralRule.ExecuteScaller(query)
                            If Not x Is Nothing Then
                                Dim foundGroupID As Integer = Convert.ToInt32(x)
                                ' This is the fourth step, which runs only when the floor-only
                                ' query found a row. It reads that row's MaxFloor and asks for the
                                ' next band up, meaning the lowest MinFloor above it. For example,
                                ' a MaxFloor of 5 leads to the group with the smallest MinFloor
                                ' greater than 5.
                                Dim MinFloorNID As Integer? = Db.BI_TariffGroupProjects.Where(Function(t) t.ID = foundGroupID).Select(Function(t) t.MaxFloor).FirstOrDefault
                                query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")   Order By  Description desc;   select top 1  BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=" & tariffGroupType.ID.ToString & " and MW_MemberTask=" & pMW_MemberTask & " and MinFloor>" & MinFloorNID.ToString
                                If Convert.ToInt32(pMW_MemberTask) < 3 Then
                                    query += " and MW_MemberCourse=" & pMW_MemberCourse
                                End If
                                query += " Order By MinFloor asc"
                                x = DataAccessLayer.GeneralRule.ExecuteScaller(query)

                            End If
                        End If
                    End If
                Else
                    ' Request type 32 ignores floor, metraj, member task and course and takes a
                    ' group for that request type with a positive DepthValue. The date lookup
                    ' still filters by the member task's tariff group type.
                    If pBI_ProjectReqType = 32 Then
                        query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")   Order By  Description desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType=" & pBI_ProjectReqType & " and ISNULL(DepthValue,0)>0 "
                    Else
                        ' Any other request type is matched against group type 1 with a mandatory
                        ' course filter. Member task "2" switches the query to group type 2 with
                        ' the same filters.
                        query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")   Order By  Description desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=1 and " & pMaxFloor & " between MinFloor and MaxFloor and " & pMetraj & " between MinMetraj and MaxMetraj and MW_MemberTask=" & pMW_MemberTask & " and MW_MemberCourse=" & pMW_MemberCourse
                        If pMW_MemberTask = "2" Then
                            query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")   Order By  Description desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=2 and " & pMaxFloor & " between MinFloor and MaxFloor and " & pMetraj & " between MinMetraj and MaxMetraj and MW_MemberTask=" & pMW_MemberTask & " and MW_MemberCourse=" & pMW_MemberCourse
                        End If
                    End If

                End If

                ' For request types this is the only execution of the query. For the cascade it
                ' reruns the last query built, which happens only when that query came back empty.
                If x Is Nothing Then
                    x = DataAccessLayer.GeneralRule.ExecuteScaller(query)
                End If

                If x Is Nothing Then
                    Try
                        Dim xe As New ESIErrorLog
                        xe.NID = pProjectNID.NID
                        xe.ErrorSubSystem = query
                        xe.CreatedDate = GeneralObject.Today
                        Db.ESIErrorLogs.InsertOnSubmit(xe)
                        Db.SubmitChanges()
                    Catch ex As Exception

                    End Try
                    Return Nothing
                Else
                    ' A DBNull scalar converts to an empty string, so it is treated the same as no
                    ' row.
                    If String.IsNullOrWhiteSpace(x.ToString) Then
                        Try
                            Dim xe As New ESIErrorLog
                            xe.NID = pProjectNID.NID
                            xe.ErrorSubSystem = query
                            xe.CreatedDate = GeneralObject.Today
                            Db.ESIErrorLogs.InsertOnSubmit(xe)
                            Db.SubmitChanges()
                        Catch ex As Exception

                        End Try
                        Return Nothing
                    End If
                    ' A zero ID is logged but returned as 0 rather than Nothing, so callers can
                    ' tell it apart from a missing row.
                    If Convert.ToInt32(x) = 0 Then
                        Try
                            Dim xe As New ESIErrorLog
                            xe.NID = pProjectNID.NID
                            xe.ErrorSubSystem = query
                            xe.CreatedDate = GeneralObject.Today
                            Db.ESIErrorLogs.InsertOnSubmit(xe)
                            Db.SubmitChanges()
                        Catch ex As Exception

                        End Try
                        Return 0
                    End If
                    Return Convert.ToInt32(x)
                End If


            End If
        Catch ex As Exception
            Throw
        End Try


    End Function
    ''' <summary>
    ''' Runs a single exact-match query for group type 2 that always filters by course. The date
    ''' lookup here ignores the type column of BI_ActivityTariffDate, and a miss returns Nothing
    ''' without logging.
    ''' </summary>
    Public Function GetBI_TariffGroupProjectIDDesign(pMetraj As String, pMaxFloor As String, pMW_MemberTask As String, pMW_MemberCourse As String, pActivateDate As String) As Integer?
        Try
            pActivateDate = SqlText(pActivateDate)
            pMaxFloor = SqlNumber(pMaxFloor)
            pMetraj = SqlNumber(pMetraj)
            pMW_MemberTask = SqlNumber(pMW_MemberTask)
            pMW_MemberCourse = SqlNumber(pMW_MemberCourse)
            Dim query As String = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' Order By  Description desc; select ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID  and BI_ProjectReqType is NULL and  MW_TariffGroupProjectType=2 and " & pMaxFloor & " between MinFloor and MaxFloor and " & pMetraj & " between MinMetraj and MaxMetraj and MW_MemberTask=" & pMW_MemberTask & " and MW_MemberCourse=" & pMW_MemberCourse
            Dim x As Object = DataAccessLayer.GeneralRule.ExecuteScaller(query)
            If x Is Nothing Then
                Return Nothing
            End If
            If String.IsNullOrWhiteSpace(x.ToString) Then
                Return Nothing
            End If
            Return Convert.ToInt32(x)
        Catch ex As Exception
            Throw
        End Try


    End Function
    ''' <summary>
    ''' Repeats the four-step cascade of GetBI_TariffGroupProjectID, without request types, the
    ''' 19/20 branch or error logging. The result is Nothing when every step misses or the scalar is
    ''' blank.
    ''' </summary>
    Public Function GetBI_TariffGroupProjectIDInAll(pMetraj As String, pMaxFloor As String, pMW_MemberTask As String, pMW_MemberCourse As String, pActivateDate As String) As Integer?
        Try
            pActivateDate = SqlText(pActivateDate)
            pMaxFloor = SqlNumber(pMaxFloor)
            pMetraj = SqlNumber(pMetraj)
            pMW_MemberCourse = SqlNumber(pMW_MemberCourse)
            pMW_MemberTask = SqlNumber(pMW_MemberTask)
            Dim tariffGroupType = (From t In Db.MW_TariffGroupProjectTypes Where t.MW_MemberTask = pMW_MemberTask).FirstOrDefault
            If tariffGroupType Is Nothing Then
                tariffGroupType = New MW_TariffGroupProjectType
                tariffGroupType.ID = 0
            End If
            Dim query As String = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")  Order By  Description desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=" & tariffGroupType.ID.ToString & " and " & pMaxFloor & " between MinFloor and MaxFloor and " & pMetraj & " between MinMetraj and MaxMetraj and MW_MemberTask=" & pMW_MemberTask
            If Convert.ToInt32(pMW_MemberTask) < 3 Then
                query += " and MW_MemberCourse=" & pMW_MemberCourse
            End If
            Dim x As Object = DataAccessLayer.GeneralRule.ExecuteScaller(query)
            If x Is Nothing Then
                query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")   Order By  Description desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=" & tariffGroupType.ID.ToString & " and " & pMaxFloor & " between MinFloor and MaxFloor and MaxMetraj>" & pMetraj & " and MW_MemberTask=" & pMW_MemberTask
                If Convert.ToInt32(pMW_MemberTask) < 3 Then
                    query += " and MW_MemberCourse=" & pMW_MemberCourse
                End If
                query += " Order by MaxMetraj asc"
                x = DataAccessLayer.GeneralRule.ExecuteScaller(query)
                If x Is Nothing Then
                    query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")   Order By  Description desc;   select BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=" & tariffGroupType.ID.ToString & " and " & pMaxFloor & " between MinFloor and MaxFloor and MW_MemberTask=" & pMW_MemberTask
                    If Convert.ToInt32(pMW_MemberTask) < 3 Then
                        query += " and MW_MemberCourse=" & pMW_MemberCourse
                    End If
                    x = DataAccessLayer.GeneralRule.ExecuteScaller(query)
                    If Not x Is Nothing Then
                        Dim foundGroupID As Integer = Convert.ToInt32(x)
                        Dim MinFloorNID As Integer? = Db.BI_TariffGroupProjects.Where(Function(t) t.ID = foundGroupID).Select(Function(t) t.MaxFloor).FirstOrDefault
                        query = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' and ISNULL(MW_TariffGroupProjectType,0) in (0," & tariffGroupType.ID.ToString & ")   Order By  Description desc;   select top 1  BI_TariffGroupProject.ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=" & tariffGroupType.ID.ToString & " and MW_MemberTask=" & pMW_MemberTask & " and MinFloor>" & MinFloorNID.ToString
                        If Convert.ToInt32(pMW_MemberTask) < 3 Then
                            query += " and MW_MemberCourse=" & pMW_MemberCourse
                        End If

                        query += " Order By MinFloor asc"
                        x = DataAccessLayer.GeneralRule.ExecuteScaller(query)
                    End If
                End If
            End If
            If x Is Nothing Then
                Return Nothing
            End If
            If String.IsNullOrWhiteSpace(x.ToString) Then
                Return Nothing
            End If
            Return Convert.ToInt32(x)
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Matches group type 3 rows that have no member task, using only floor count, metraj and the
    ''' latest activation date not after pActivateDate.
    ''' </summary>
    Public Function GetBI_TariffGroupProjectIDTech(pMetraj As String, pMaxFloor As String, pActivateDate As String) As Integer?
        Try
            pActivateDate = SqlText(pActivateDate)
            pMaxFloor = SqlNumber(pMaxFloor)
            pMetraj = SqlNumber(pMetraj)
            Dim query As String = "declare @ID int; select top 1 @ID=ID from BI_ActivityTariffDate  where Description<='" & pActivateDate & "' Order By  Description desc; select ID from  BI_TariffGroupProject  where BI_ActivityTariffDate=@ID  and BI_ProjectReqType is NULL and MW_TariffGroupProjectType=3 and " & pMaxFloor & " between MinFloor and MaxFloor and " & pMetraj & " between MinMetraj and MaxMetraj and MW_MemberTask IS NULL"
            Dim x As Object = DataAccessLayer.GeneralRule.ExecuteScaller(query)
            If x Is Nothing Then
                Return Nothing
            End If
            If String.IsNullOrWhiteSpace(x.ToString) Then
                Return Nothing
            End If
            Return Convert.ToInt32(x)
        Catch ex As Exception
            Throw
        End Try


    End Function
    ''' <summary>
    ''' Every constructor binds the base layer to the BI_TariffGroupProject table. This overload
    ''' passes 0 as the user ID.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "BI_TariffGroupProject")

    End Sub

    Public Sub New(PUserID As Integer)
        MyBase.New(PUserID, "BI_TariffGroupProject")

    End Sub
    ''' <summary>
    ''' This overload passes i to the base as its first argument and moves the user ID to the third
    ''' position.
    ''' </summary>
    Public Sub New(i As Integer, PUserID As Integer)
        MyBase.New(i, "BI_TariffGroupProject", PUserID)

    End Sub

    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' No resources are released here, so the method only marks the instance as disposed.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Suppressing finalisation is harmless because the class declares no finaliser of its own.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
