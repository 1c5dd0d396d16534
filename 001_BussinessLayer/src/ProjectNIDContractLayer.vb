' Saves a project contract record after filling in its member core and member core form, then may
' generate a document for the project's latest initial-contract activity. Deletes go straight to
' the base save with no lookups. GetContractcMemberCoreForm returns the newest matching form ID
' for a project and member core, or Nothing when there is none. Document generation runs after the
' base save, and only when ESIValue is positive.
Option Compare Text
Imports DataAccessLayer

Public Class ProjectNIDContractLayer
    Inherits ObjectLayer(Of ProjectNIDContract)
    Implements IDisposable

    Public Function GetContractcMemberCoreForm(ByVal pProjectNID As Decimal, ByVal pMemberCoreID As Decimal) As Decimal?
        Try
            ' Takes the highest ID among this project's forms for the member core whose status is
            ' not the excluded one and whose template entity code matches. FirstOrDefault yields 0
            ' when nothing matches.
            Dim Ret = (From x In Db.MemberCoreForms _
                      Where x.MW_MemberFormStatuse <> EnumMW_MemberFormStatuse.معامله_باطل_شده And x.ProjectNID = pProjectNID And x.MemberCore = pMemberCoreID _
                          And x.BaseFormTemplate1.EntityCode = "mojricontract" _
                      Order By x.ID Descending).Select(Function(x) x.ID).FirstOrDefault
            ' A zero ID means no form was found, so callers get a null Decimal rather than 0.
            If Ret = 0 Then
                Return Nothing
            Else
                Return Ret
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Overrides Sub Save(Action As DataAccessLayer.ObjectControl)

        Try
            If Action = ObjectControl.Delete Then
                MyBase.Save(Action)
                Return
            Else
                With PropertyObject
                    ' Uses the member core of the newest initial-contract activity of this
                    ' project, skipping member core 42566. When no such activity exists the result
                    ' has no value, and the next check raises an error.
                    .MemberCore = (From x In Db.MemberCoreActivities Where x.ProjectNID = MyBase.PropertyObject.ProjectNID And x.MW_MemberTask = EnumMW_MemberTask.MW_InputInitialContractObject And x.MemberCore <> CType(42566, Decimal) Order By x.ID Descending Select x.MemberCore).FirstOrDefault
                    If Not PropertyObject.MemberCore.HasValue Then
                        Throw New Exception("خطا:بروز خطا مجری این بنا ابتدا مشخص نمایید")
                    End If

                    ' Depends on the MemberCore set just above. It stays Nothing when that member
                    ' core has no matching form.
                    PropertyObject.MemberCoreForm = GetContractcMemberCoreForm(PropertyObject.ProjectNID, PropertyObject.MemberCore)

                End With
            End If
            ' The base save runs before document generation, and the later call passes
            ' PropertyObject.ID.
            MyBase.Save(Action)
            If PropertyObject.ESIValue > 0 Then
                ' Repeats the activity query above but selects the activity ID instead. A result
                ' of 0 means no activity, so no document is generated.
                Dim ID = (From x In Db.MemberCoreActivities Where x.ProjectNID = MyBase.PropertyObject.ProjectNID And x.MW_MemberTask = EnumMW_MemberTask.MW_InputInitialContractObject And x.MemberCore <> CType(42566, Decimal) Order By x.ID Descending Select ActivityID = x.ID).FirstOrDefault
                If ID > 0 Then
                    Dim sanadLayer = New OwnerSanadLayer(EnumBaseOwnerSanad.MemberCoreForm, UserTableID)
                    sanadLayer.PropertyObject.ProjectNID = PropertyObject.ProjectNID
                    sanadLayer.GenerateSanadForActivity(ID, False, Nothing, 0, PropertyObject.ID)


                End If
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' برای شناسایی فراخوانی‌های اضافی

    Public Sub New()
        ' The parameterless constructor passes 0 and the table name to the base.
        MyBase.New(0, "ProjectNIDContract")

    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectNIDContract")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectNIDContract", PUserID)
    End Sub


    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' No resources are released here. The flag only records that Dispose has already run.
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' کد اضافه شده توسط Visual Basic برای پیاده‌سازی صحیح الگوی Disposable به این شکل”
    Public Sub Dispose() Implements IDisposable.Dispose
        ' این کد را تغییر ندهید. کد پاکسازی را در بالا و در Dispose(disposing As Boolean) بنویسید.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
