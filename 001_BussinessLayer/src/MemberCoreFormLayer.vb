' Business-layer class for MemberCoreForm records, built on ObjectLayer. A shared helper turns a
' report description into a number from 1 to 8 by searching it for fixed words. SaveCheckListForm
' stores answered checklist items as one BookTechFormTitle header with one BookTechForm child per
' item. It copies course, task, member and project values from the selected template group and the
' MemberCoreForm row. PropertyObject.Extra_BaseBookTechTemplateGroup must be set first; the method
' returns the new header's ID, or 0 when no group is set.
Option Compare Text

Imports DataAccessLayer
Imports System.Data.Linq

Partial Public Class MemberCoreFormLayer
    Inherits ObjectLayer(Of MemberCoreForm)
    Implements IDisposable

#Region "Classes"
    Public IsLetterResponse As Boolean

#End Region
    Public ListOFMemberCoreForm As List(Of MemberCoreForm)

    ''' <summary>
    ''' Checks run in ascending order and each match overwrites mNumber, so the highest matching
    ''' word wins; a description with none of them yields 1. String.Contains compares ordinally and
    ''' is not affected by Option Compare Text, and a Nothing description throws.
    ''' </summary>
    Public Shared Function Get_Number_Report(pDescription As String) As Integer

        Try
            Dim mNumber As Integer = 1
            If pDescription.Contains("دوم") Then mNumber = 2
            If pDescription.Contains("سوم") Then mNumber = 3
            If pDescription.Contains("چهارم") Then mNumber = 4
            If pDescription.Contains("پنجم") Then mNumber = 5
            If pDescription.Contains("ششم") Then mNumber = 6
            If pDescription.Contains("هفتم") Then mNumber = 7
            If pDescription.Contains("هشتم") Then mNumber = 8
            Return mNumber

        Catch ex As Exception
            Throw

        End Try

    End Function

    Public Function SaveCheckListForm(pList As List(Of BookTechForm), pMemberCoreformID As Decimal) As Decimal

        Try
            ' With no template group there is nothing to attach the answers to, so 0 is returned
            ' instead of an ID.
            If String.IsNullOrWhiteSpace(PropertyObject.Extra_BaseBookTechTemplateGroup) Then
                Return 0

            End If

            Using mDb As New DataModelDataContext
            Dim mTitle As New BookTechFormTitle

            Dim myBaseBookTechTemplateGroup As BaseBookTechTemplateGroup
            myBaseBookTechTemplateGroup = (From x In mDb.BaseBookTechTemplateGroups.Where(Function(x) x.ID = PropertyObject.Extra_BaseBookTechTemplateGroup)).FirstOrDefault

            With mTitle
                .BaseBookTechTemplateGroup = Convert.ToDecimal(PropertyObject.Extra_BaseBookTechTemplateGroup)
                .FillOutDateTime = GeneralObject.Today & " " & GeneralObject.GetSimpleTimeNow()
                .FormComment = PropertyObject.Extra_JSON_Form_Comment
                ' MemberCore and ProjectNID are read from the MemberCoreForm row through the
                ' inherited Db context, while the template group lookup and the insert use the
                ' local mDb.
                .MemberCore = (From x In Db.MemberCoreForms Where x.ID = pMemberCoreformID Select x.MemberCore).FirstOrDefault
                .MemberCoreForm = pMemberCoreformID
                .MW_MemberCourse = myBaseBookTechTemplateGroup.MW_MemberCourse
                .MW_MemberTask = myBaseBookTechTemplateGroup.MW_MemberTask
                .ProjectNID = (From x In Db.MemberCoreForms Where x.ID = pMemberCoreformID Select x.ProjectNID).FirstOrDefault
                ' When the form has no ProjectNID, its NID text is looked up in ProjectNIDs. An
                ' unmatched NID gives FirstOrDefault's 0, which the check below turns back into
                ' Nothing so no zero key is stored.
                If .ProjectNID Is Nothing Then
                    Dim myProjectNID As String = (From x In Db.MemberCoreForms Where x.ID = pMemberCoreformID Select x.NID).FirstOrDefault
                    If Not String.IsNullOrWhiteSpace(myProjectNID) Then
                        .ProjectNID = (From x In Db.ProjectNIDs.Where(Function(x) x.NID = myProjectNID)).Select(Function(x) x.ID).FirstOrDefault()
                    End If
                End If
                If .ProjectNID = 0 Then .ProjectNID = Nothing

            End With

            Dim mBookTechForm As BookTechForm

            ' Each item's ID is used as a BaseBookTechTemplateDetail ID to fetch the question
            ' title. Answer, score and comment come from the item, and shared fields come from
            ' mTitle so every row matches its header.
            For Each mItem In pList
                mBookTechForm = New BookTechForm

                With mBookTechForm
                    .BaseBookTechTemplateGroup = Convert.ToDecimal(PropertyObject.Extra_BaseBookTechTemplateGroup)
                    .FillOutDateTime = GeneralObject.Today & " " & GeneralObject.GetSimpleTimeNow()
                    .MemberCore = mTitle.MemberCore
                    .MW_BookTechFormAnswer = mItem.MW_BookTechFormAnswer
                    .MW_BookTechHasScore = (From x In Db.BaseBookTechTemplateGroups.Where(Function(x) x.ID = Convert.ToDecimal(Me.PropertyObject.Extra_BaseBookTechTemplateGroup)) Select x.MW_BookTechHasScore).FirstOrDefault
                    .MW_MemberCourse = mTitle.MW_MemberCourse
                    .MW_MemberTask = mTitle.MW_MemberTask
                    .ProjectNID = mTitle.ProjectNID
                    .QuestionTitle = (From x In Db.BaseBookTechTemplateDetails.Where(Function(x) x.ID = mItem.ID) Select x.QuestionTitle).FirstOrDefault
                    .Score = mItem.Score
                    .QComment = mItem.QComment
                End With

                ' Adding the child to the header's collection lets the single InsertOnSubmit below
                ' save the header and all its rows in one SubmitChanges.
                mTitle.BookTechForms.Add(mBookTechForm)

            Next

            mDb.BookTechFormTitles.InsertOnSubmit(mTitle)
            mDb.SubmitChanges()
            ' The ID is read only after SubmitChanges has written the header.
            Return mTitle.ID
            End Using

        Catch ex As Exception
            Throw

        End Try

    End Function

End Class
