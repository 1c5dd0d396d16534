' Maps a member core form's education field text to a BI_EducationFields ID. The text comes from
' the form's parameter with the given name, or from its first HTML value when that is blank. It is
' read through Db by ID, or from an already loaded form object when one is passed. Keyword matches
' then pick the ID.
Option Compare Text

Imports DataAccessLayer

Partial Public Class MemberCoreFormLayer
    Inherits ObjectLayer(Of MemberCoreForm)
    Implements IDisposable

    Public Function GetBI_EducationField(pMemerCoreFormID As System.Decimal, Optional pObjMemberCoreForm As DataAccessLayer.MemberCoreForm = Nothing) As Integer
        Try
            Dim xEducationField As String = ""
            Dim xParamValue As String = ""

            ' When pObjMemberCoreForm is given, its own collections are read and pMemerCoreFormID
            ' is not used; otherwise Db is queried by ID.
            xParamValue = If(pObjMemberCoreForm Is Nothing,
                    (From x In Db.MemberCoreFormParams Where x.MemberCoreForm = pMemerCoreFormID And x.ParamName = "رشته" Select x.ParamValue).FirstOrDefault(),
                    (From x In pObjMemberCoreForm.MemberCoreFormParams Where x.ParamName = "رشته" Select x.ParamValue).FirstOrDefault())

            ' A missing or whitespace-only parameter value falls back to the form's first HTML
            ' value.
            If (Not String.IsNullOrWhiteSpace(xParamValue)) Then
                xEducationField = xParamValue
            Else
                xEducationField = If(pObjMemberCoreForm Is Nothing,
                    (From x In Db.MemberCoreFormHTMLs Where x.MemberCoreForm = pMemerCoreFormID Select x.HTMLValue).FirstOrDefault(),
                    (From x In pObjMemberCoreForm.MemberCoreFormHTMLs Select x.HTMLValue).FirstOrDefault())


            End If

            ' Stays 0 when the text is blank or matches no keyword, and also when a matched
            ' description has no row, since FirstOrDefault then yields 0.
            Dim xreturnValue As Integer
            If (Not String.IsNullOrWhiteSpace(xEducationField)) Then


                ' These are separate Ifs, not ElseIf, so the last matching keyword wins: text
                ' containing both the first and fifth keywords returns the fifth one's ID.
                If (xEducationField.Contains("برق")) Then

                    xreturnValue = (From x In Db.BI_EducationFields Where x.Description = "برق" Select x.ID).FirstOrDefault
                End If
                If (xEducationField.Contains("عمران")) Then

                    xreturnValue = (From x In Db.BI_EducationFields Where x.Description = "عمران" Select x.ID).FirstOrDefault
                End If
                ' This keyword maps to the same description as the previous check.
                If (xEducationField.Contains("سازه")) Then

                    xreturnValue = (From x In Db.BI_EducationFields Where x.Description = "عمران" Select x.ID).FirstOrDefault
                End If
                If (xEducationField.Contains("معمار")) Then

                    xreturnValue = (From x In Db.BI_EducationFields Where x.Description = "معماري" Select x.ID).FirstOrDefault
                End If

                If (xEducationField.Contains("مكانيك")) Then

                    xreturnValue = (From x In Db.BI_EducationFields Where x.Description = "مكانيك" Select x.ID).FirstOrDefault
                End If
                If (xEducationField.Contains("نقشه بر")) Then

                    xreturnValue = (From x In Db.BI_EducationFields Where x.Description = "نقشه برداري" Select x.ID).FirstOrDefault
                End If
            End If
            Return xreturnValue
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
