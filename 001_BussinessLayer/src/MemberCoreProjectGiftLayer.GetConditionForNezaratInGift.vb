' Builds a SQL filter fragment from the project identifiers of gift rows that apply to a member
' core today. It first gathers the distinct regions currently active for the member core. It then
' loads the current, unused gift rows for the given courses. A gift's project identifier is kept
' only if the gift is linked to one of those regions and the candidate view has a row with that
' identifier in the named column. The result is "column in (ids)", or an empty string when nothing
' qualifies.
Option Compare Text
Imports DataAccessLayer
Partial Public Class MemberCoreProjectGiftLayer : Inherits ObjectLayer(Of DataAccessLayer.MemberCoreProjectGift) : Implements IDisposable
    Public Function GetConditionForNezaratInGift(ByVal pMemberCore As Decimal, ByVal pMW_MemberCourselst As List(Of Integer),
                                                 ByVal pProjectNIDFiledName As String) As String
        Try
            Dim Today = GeneralObject.Today

            ' Date bounds are compared as strings against Today, and an empty or null bound counts
            ' as open-ended.
            Dim NezaratRegionlst = (From x In Db.MemberCoreRegions
                                Where x.MemberCore = pMemberCore And (x.RegionEndDate = "" Or x.RegionEndDate Is Nothing Or x.RegionEndDate >= Today) And
                                    (x.RegionFromDate = "" Or x.RegionFromDate Is Nothing Or x.RegionFromDate <= Today)
                                Select x.BI_EsRegion).Distinct.ToList
            ' With no active region no gift can match, so callers get an empty filter instead of
            ' an "in" clause.
            If NezaratRegionlst.Count = 0 Then Return ""

            Dim sID = ""
            Dim ProjectNIDLst = (From x In Db.MemberCoreProjectGifts _
                           Where x.ProjectNID.HasValue And
                                 (x.FromDate = "" Or x.FromDate Is Nothing Or x.FromDate <= Today) And
                                 (x.EndDate = "" Or x.EndDate Is Nothing Or x.EndDate >= Today) And
                                 (x.MW_ProjectGiftType = 1 Or x.MW_ProjectGiftType Is Nothing) And (x.ProjectNIDCopy.HasValue = False) And
                                 pMW_MemberCourselst.Contains(x.MW_MemberCourse) And (x.MW_MemberTask = 1) And
                                 (x.MemberCore.HasValue = False Or x.MemberCore = pMemberCore) And
                                 (x.UsedInfo = "" Or x.UsedInfo Is Nothing)
                           Select New With {x.ID, .ProjectNID = x.ProjectNID}).ToList
            For Each item In ProjectNIDLst
                Dim MemberCoreProjectGiftRegionlst = (From x In Db.MemberCoreProjectGiftRegions
                                                      Where x.MemberCoreProjectGift = item.ID And NezaratRegionlst.Contains(x.BI_EsRegion)).ToList
                For Each itemR In MemberCoreProjectGiftRegionlst
                    ' The view is queried once per matching region row, so a gift linked to two of
                    ' the member's regions adds its identifier twice, for example "5,5".
                    If DataAccessLayer.GeneralRule.GetData("Select top 1 ID from VwMemberCoreActivityResponseCandidate_new  " &
                                                     " where " & pProjectNIDFiledName & "=" & item.ProjectNID.ToString).Rows.Count > 0 Then
                        If String.IsNullOrWhiteSpace(sID) Then
                            sID = item.ProjectNID.ToString
                        Else
                            sID = sID & "," & item.ProjectNID.ToString
                        End If
                    End If
                Next
            Next
            If String.IsNullOrWhiteSpace(sID) Then Return ""
            ' For example, column "P" with identifiers 5 and 7 yields "P in (5,7)".
            Return pProjectNIDFiledName & " in (" & sID & ")"
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
