' Decides whether a member may send a form for a project, returning an empty string when sending
' is allowed and otherwise a message naming the earlier report that is missing or the rule that
' blocks this stage. The template's description is searched for keywords that set a discipline
' code (kind), a discipline name and a stage number. With JustCkLastOne the method only checks
' that the final stage of each discipline in the member's shown activities was recorded.
' Otherwise, for group 17 templates, it applies floor-count rules, rejects duplicates and requires
' each earlier stage. A stage counts as recorded when a row exists in the external register,
' queried through GeneralRule.GetData when the project has an ExtraID, or when a matching
' MemberCoreFiles row exists. Option Compare Text makes the = and <> string comparisons written in
' this VB code use text comparison.
Option Compare Text
Imports System.ComponentModel
Imports System.Linq.Dynamic
Imports System.Data.Linq.SqlClient
Imports DataAccessLayer
Partial Public Class MemberCoreFormLayer
    Inherits ObjectLayer(Of DataAccessLayer.MemberCoreForm)

    ''' <summary>
    ''' pProjectNId, pBaseFormTemplate and pMemberCoreSender are IDs of the project, the form
    ''' template being sent and the sending member. An empty result means the send may go ahead; any
    ''' other result is a user-facing message, and the first failing check decides which one.
    ''' </summary>
    Public Function ValidateBeforeSend(pProjectNId As Decimal, pBaseFormTemplate As Decimal, pMemberCoreSender As Decimal, Optional JustCkLastOne As Boolean = False) As String
        Try
            Dim HasExtraID As Boolean = False
            ' A project with an ExtraID is looked up in the external register first, and the local
            ' files are used only when no register row is found. A project without one is checked
            ' against the local files alone.
            Dim ExtraID As Decimal? = (From x In Db.ProjectNIDs Where x.ID = pProjectNId Select v = x.ExtraID).FirstOrDefault
            If ExtraID.HasValue Then
                HasExtraID = True
            End If

            ' These are the defaults used when the description holds no keyword: stage 1, kind 1
            ' and the first discipline name.
            Dim Marhale As Integer = 1
            Dim kind As Integer = 1
            Dim RishteName As String = "معمار"
            ' The keyword tests run in order and do not stop at a match, so a later match
            ' overwrites an earlier one. For example, a description holding both the first and the
            ' fourth keyword ends with kind 4. The first two keywords both give kind 3.
            Dim template As DataAccessLayer.BaseFormTemplate = (From x In Db.BaseFormTemplates Where x.ID = pBaseFormTemplate).FirstOrDefault
            If template.Description.Contains("عمران") Then
                kind = 3
                RishteName = "سازه"
            End If
            If template.Description.Contains("سازه") Then
                kind = 3
                RishteName = "سازه"
            End If
            If template.Description.Contains("برق") Then
                kind = 5
                RishteName = "برق"
            End If
            If template.Description.Contains("مکا") Then
                kind = 4
                RishteName = "مکانیک"
            End If
            If template.Description.Contains("نقشه") Then
                kind = 5
                RishteName = "نقشه"
            End If
            ' This mode returns before the stage number is read from the description, so none of
            ' the floor-count rules below apply to it.
            If JustCkLastOne Then
                Dim LastMarhale As Integer
                Dim MarhaleName As String = "اول"
                RishteName = ""
                ' Only activities of this member on this project with MW_MemberTaskToShow = 1 are
                ' checked, and they are checked in the order the query returns them.
                For Each ab In (From x In Db.MemberCoreActivities Where x.ProjectNID = pProjectNId And x.MemberCore = pMemberCoreSender And x.MW_MemberTaskToShow = 1).ToList

                    ' The replacement template carries only Description from the member
                    ' course, so BaseFormTemplateResponse is never set on it inside this loop,
                    ' and the response checks below, which need one, are passed over.
                    template = New DataAccessLayer.BaseFormTemplate With {.Description = (From x In Db.MW_MemberCourses Where x.ID = ab.MW_MemberCourseToShow Select x.Description).FirstOrDefault}

                    ' If a course description matches no keyword, kind, RishteName and the
                    ' stage values carry over from the previous activity, whose check is run
                    ' again. Before any match RishteName is empty and the activity is passed over.
                    If template.Description.Contains("عمران") Then
                        kind = 3
                        RishteName = "سازه"
                        LastMarhale = 5
                        MarhaleName = "پنجم"
                    End If
                    If template.Description.Contains("سازه") Then
                        kind = 3
                        RishteName = "سازه"
                        LastMarhale = 5
                        MarhaleName = "پنجم"
                    End If
                    If template.Description.Contains("برق") Then
                        kind = 5
                        RishteName = "برق"
                        LastMarhale = 4
                        MarhaleName = "چهارم"
                    End If
                    If template.Description.Contains("مکا") Then
                        kind = 4
                        RishteName = "مکانیک"
                        LastMarhale = 4
                        MarhaleName = "چهارم"
                    End If
                    If template.Description.Contains("نقشه") Then
                        kind = 5
                        RishteName = "نقشه"
                        LastMarhale = 3
                        MarhaleName = "سوم"
                    End If
                    If RishteName = "" Then Continue For

                    If HasExtraID Then

                        ' The register is searched for the discipline's last stage: 5 for the
                        ' structural keywords, 4 for the electrical and mechanical ones, 3 for the
                        ' last keyword. Any row there lets the activity pass without a local
                        ' check.
                        Dim query As String = "select ID,ISNULL(DateControler,'') DateControler from [203.0.113.165\SQL2014].Engineering.dbo.NezaratGozaresh  where  IdParvande=" & ExtraID & "  and kind=" & kind & " and Marhale=" & LastMarhale
                        Dim data As DataTable = GeneralRule.GetData(query)
                        If data.Rows.Count = 0 Then
                            ' The local check looks for a group 17 form on this project whose
                            ' template description contains both the stage name and the discipline
                            ' name. In LINQ to SQL these Contains calls become LIKE filters.
                            If (From x In Db.MemberCoreFiles Where x.ProjectNID = pProjectNId And x.MemberCoreForm1.BaseFormTemplate1.BI_BaseFormTemplateGroup = 17 And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(MarhaleName) And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(RishteName)).Count = 0 Then
                                Return " لطفا ابتدا مرحله " & MarhaleName & " از رشته " & RishteName & " را ثبت نمایید"
                            End If
                            ' ISNULL in the query turns a missing DateControler into an empty
                            ' string, so this filter counts only rows that carry a controller
                            ' date.
                            If data.Select("DateControler<>''").Length = 0 And Not template.BaseFormTemplateResponse Is Nothing Then
                                If (From x In Db.MemberCoreFiles Where x.ProjectNID = pProjectNId And x.MemberCoreForm1.BaseFormTemplate = template.BaseFormTemplateResponse).Count = 0 Then
                                    Return " گزارشات ناظر عالی در سامانه برای این بنا سابقه ثبت ندارد و امکان ادامه وجود ندارد"
                                End If
                            End If
                        End If
                    Else
                        ' Without an ExtraID, only the local files decide whether the last stage
                        ' was recorded.
                        If (From x In Db.MemberCoreFiles Where x.ProjectNID = pProjectNId And x.MemberCoreForm1.BaseFormTemplate1.BI_BaseFormTemplateGroup = 17 And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(MarhaleName) And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(RishteName)).Count = 0 Then
                            Return " لطفا ابتدا مرحله " & MarhaleName & " از رشته " & RishteName & " را ثبت نمایید"
                        End If

                        If Not template.BaseFormTemplateResponse Is Nothing Then
                            If (From x In Db.MemberCoreFiles Where x.ProjectNID = pProjectNId And x.MemberCoreForm1.BaseFormTemplate = template.BaseFormTemplateResponse).Count = 0 Then
                                Return " گزارشات ناظر عالی از این رشته برای این بنا سابقه ثبت ندارد و امکان ادامه وجود ندارد"
                            End If
                        End If

                    End If


                Next

                ' Reached once every checked activity has passed, or when the member has no
                ' matching activities.
                Return ""
            End If


            ' Stage keywords are tested from second to eighth, and a later match overwrites an
            ' earlier one. A description holding the fifth ordinal gives Marhale = 5, and one
            ' holding none stays at 1.
            If template.Description.Contains("دوم") Then
                Marhale = 2
            End If
            If template.Description.Contains("سوم") Then
                Marhale = 3
            End If
            If template.Description.Contains("چهارم") Then
                Marhale = 4
            End If
            If template.Description.Contains("پنجم") Then
                Marhale = 5
            End If
            If template.Description.Contains("ششم") Then
                Marhale = 6
            End If
            If template.Description.Contains("هفتم") Then
                Marhale = 7
            End If
            If template.Description.Contains("هشتم") Then
                Marhale = 8
            End If

            ' Only templates in group 17 go through the stage rules. Every other template falls
            ' through to the empty result at the end.
            If template.BI_BaseFormTemplateGroup = 17 Then
                Dim MarhaleName As String

                ' A missing basement count is treated as 0, and a missing floor count further down
                ' is treated as 1.
                Dim UnderFloor As Integer? = (From x In Db.ProjectNIDs Where x.ID = pProjectNId Select v = x.UnderFloor).FirstOrDefault
                If UnderFloor Is Nothing Then
                    UnderFloor = 0
                End If

                Dim FloorType As Integer? = (From x In Db.ProjectNIDs Where x.ID = pProjectNId Select x.MW_FloorType).FirstOrDefault
                Dim CountFloor As Integer? = (From x In Db.ProjectNIDs Where x.ID = pProjectNId Select v = x.CountFloor).FirstOrDefault
                If CountFloor Is Nothing Then
                    CountFloor = 1
                End If
                ''رسیدگی به برگشتی
                For Each CK In (From x In Db.ProjectNIDCopies Where x.ProjectNID = pProjectNId And x.RefNo <> "" And x.RefNo <> "0" And x.DiffFloor > 0).Select(Function(x) x.DiffFloor).ToList
                    CountFloor += CK
                Next

                ' This runs only for the structural discipline, and only when both the project and
                ' the template's book group carry a floor type. On a mismatch the project's
                ' floor-type description is added to the message.
                If FloorType.HasValue And RishteName = "سازه" Then
                    Dim TemplateFloorType As Integer? = template.BaseBookTechTemplateGroup1.MW_FloorType
                    If TemplateFloorType.HasValue Then
                        If TemplateFloorType <> FloorType Then
                            Return "نوع سازه این بنا برای این نوع نامه انتخاب شده سازگاز نمی باشد لطفا نوع نامه براساس نوع سازه مشخص شده ثبت نمایید " & (From X In Db.MW_FloorTypes Where X.ID = FloorType).Select(Function(x) x.Description).FirstOrDefault
                        End If
                    End If
                End If

                ' Stage 2 of the structural discipline can be filed only when the building has a
                ' basement.
                If Marhale = 2 And RishteName = "سازه" Then
                    If UnderFloor > 0 = False Then
                        Return "این بنا فاقد زیر زمین می باشد و امکان ثبت گزارش مرحله دوم نمی باشد  لطفا مرحله سه را ثبت نمایید"
                    End If
                End If

                ' These floor rules overlap. With CountFloor = 2, a structural stage 4 passes this
                ' test but is rejected by the CountFloor <= 2 test below.
                If CountFloor = 1 And RishteName = "سازه" Then
                    If Marhale = 3 Or Marhale = 4 Then
                        Return "مرحله سوم و چهارم سازه برای یک سقف نیاز نمی باشد"
                    End If
                End If
                If CountFloor = 1 And RishteName.Contains("معمار") Then
                    If Marhale = 3 Then
                        Return "مرحله سوم معماری برای یک سقف نیاز نمی باشد"
                    End If
                End If

                If CountFloor <= 2 And RishteName = "سازه" Then
                    If Marhale = 4 Then
                        Return "مرحله چهارم سازه برای کمتر از 2 سقف نیاز نمی باشد"
                    End If
                End If

                ' FreeEsterdam = ((CountFloor - 2) - UnderFloor) * 1 / 2. With 5 floors and 1
                ' basement it is (3 - 1) / 2 = 1, so stage 4 is needed. With 3 floors and 1
                ' basement it is 0, so stage 4 is refused here and skipped in the loop below.
                Dim ZaribeEdghamat As Double = 2
                Dim FaseleyeSeghf As Double = 1

                Dim countfa As Double? = (CountFloor - 2) - UnderFloor
                Dim AvgHeyatGozari As Double? = countfa * FaseleyeSeghf
                Dim FreeEsterdam As Decimal = AvgHeyatGozari / ZaribeEdghamat

                If CountFloor > 2 And RishteName = "سازه" Then
                    If Marhale = 4 Then
                        If FreeEsterdam <= 0 Then
                            Return "گزارش مرحله چهارم نیاز نمی باشد"
                        End If
                    End If
                End If

                ' The loop below requires every stage before the one being filed, from 1 up to
                ' Marhale - 1.
                Dim TedadeMarahel As Integer = Marhale
                Dim MarhaleRah1 As Boolean = False
                Dim stageNo As Integer = 1

                ' Marhale is always between 1 and 8 here, so Marhale - 1 always indexes into the
                ' eight names.
                MarhaleName = {"اول", "دوم", "سوم", "چهارم", "پنجم", "ششم", "هفتم", "هشتم"}(Marhale - 1)
                ' The external register is matched on the exact stage number. The local check
                ' below searches for the name of the stage being filed.
                If HasExtraID Then

                    ' A register row for exactly this stage means the report already exists, and
                    ' the send is refused.
                    Dim query As String = "select ID from [203.0.113.165\SQL2014].Engineering.dbo.NezaratGozaresh  where  IdParvande=" & ExtraID & "  and kind=" & kind & " and Marhale=" & Marhale
                    Dim data As DataTable = GeneralRule.GetData(query)
                    If data.Rows.Count > 0 Then
                        Return " این گزارش قبلا در تندیس ثبت شده است"
                    End If
                End If
                ' This is the same duplicate test against the local files. It matches the stage
                ' name and the discipline name within the template description.
                If (From x In Db.MemberCoreFiles Where x.ProjectNID = pProjectNId And x.MemberCoreForm1.BaseFormTemplate1.BI_BaseFormTemplateGroup = 17 And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(MarhaleName) And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(RishteName)).Count > 0 Then
                    Return " این گزارش قبلا در سامانه سینا ثبت شده است"
                End If

                ' For example, when a structural stage 5 is filed with 4 floors and no basement
                ' (FreeEsterdam = 1), stage 1 is checked, stage 2 is passed over, and then stages
                ' 3 and 4 are checked.
                Do While stageNo < TedadeMarahel
                    ' Stage 2 is handled once, here, and is required only when the building
                    ' has a basement. The general check further down skips stageNo = 2 for this
                    ' reason.
                    If Not MarhaleRah1 And stageNo = 2 Then
                        If UnderFloor > 0 Then
                            If HasExtraID Then

                                Dim query As String = "select ID from [203.0.113.165\SQL2014].Engineering.dbo.NezaratGozaresh  where  IdParvande=" & ExtraID & "  and kind=" & kind & " and Marhale=2"
                                Dim data As DataTable = GeneralRule.GetData(query)
                                If data.Rows.Count = 0 Then
                                    If (From x In Db.MemberCoreFiles Where x.ProjectNID = pProjectNId And x.MemberCoreForm1.BaseFormTemplate1.BI_BaseFormTemplateGroup = 17 And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains("دوم") And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(RishteName)).Count = 0 Then
                                        Return "لطفا ابتدا مرحله دوم را ثبت نمایید"
                                    End If
                                End If
                            Else
                                If (From x In Db.MemberCoreFiles Where x.ProjectNID = pProjectNId And x.MemberCoreForm1.BaseFormTemplate1.BI_BaseFormTemplateGroup = 17 And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains("دوم") And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(RishteName)).Count = 0 Then
                                    Return "لطفا ابتدا مرحله دوم را ثبت نمایید"
                                End If
                            End If
                        End If
                        ' Setting the flag marks the stage 2 block as handled, so it cannot run
                        ' again in this loop.
                        MarhaleRah1 = True
                    End If

                    ' The stage number is turned into its ordinal name, which the local
                    ' description search and the returned message both use.
                    If stageNo = 1 Then
                        MarhaleName = "اول"
                    End If
                    If stageNo = 2 Then
                        MarhaleName = "دوم"
                    End If
                    If stageNo = 3 Then
                        MarhaleName = "سوم"
                    End If
                    If stageNo = 4 Then
                        MarhaleName = "چهارم"
                    End If
                    If stageNo = 5 Then
                        MarhaleName = "پنجم"
                    End If

                    ' This mirrors the rule above that refuses stage 4 when FreeEsterdam <= 0, so
                    ' a building that cannot file structural stage 4 is not asked for it either.
                    If FreeEsterdam <= 0 And RishteName = "سازه" Then

                        If stageNo = 4 Then
                            stageNo += 1
                            Continue Do
                        End If
                    End If


                    ' This mirrors the single-floor rule above. A one-floor building never files
                    ' structural stages 3 or 4, so later stages do not require them.
                    If CountFloor = 1 And RishteName = "سازه" Then
                        If stageNo = 3 Or stageNo = 4 Then
                            stageNo += 1
                            Continue Do
                        End If
                    End If

                    ' Stage 2 is left out here because the basement-dependent block above has
                    ' already handled it.
                    If stageNo <> 2 Then
                        If HasExtraID Then

                            ' The register is searched for this earlier stage number. Only when it
                            ' has no row are the local files searched by stage name and discipline
                            ' name.
                            Dim query As String = "select ID from [203.0.113.165\SQL2014].Engineering.dbo.NezaratGozaresh  where  IdParvande=" & ExtraID & "  and kind=" & kind & " and Marhale=" & stageNo
                            Dim data As DataTable = GeneralRule.GetData(query)
                            If data.Rows.Count = 0 Then
                                If (From x In Db.MemberCoreFiles Where x.ProjectNID = pProjectNId And x.MemberCoreForm1.BaseFormTemplate1.BI_BaseFormTemplateGroup = 17 And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(MarhaleName) And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(RishteName)).Count = 0 Then
                                    Return "لطفا ابتدا مرحله " & MarhaleName & " " & RishteName & " را ثبت نمایید "
                                End If
                            End If
                        Else
                            If (From x In Db.MemberCoreFiles Where x.ProjectNID = pProjectNId And x.MemberCoreForm1.BaseFormTemplate1.BI_BaseFormTemplateGroup = 17 And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(MarhaleName) And x.MemberCoreForm1.BaseFormTemplate1.Description.Contains(RishteName)).Count = 0 Then
                                Return "لطفا ابتدا مرحله " & MarhaleName & " " & RishteName & " را ثبت نمایید "
                            End If
                        End If
                    End If
                    ' The increment has to come after the checks. The skip branches above do their
                    ' own increment before Continue Do, so they do not run into an endless loop.
                    stageNo += 1

                Loop
            End If

            ' Reached for templates outside group 17, and for group 17 templates that pass every
            ' check.
            Return ""

        Catch ex As Exception
            ' Throw with no argument rethrows the caught exception with its stack trace unchanged.
            ' The Try block adds no handling of its own.
            Throw
        End Try

    End Function
End Class
