Option Compare Text
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Collections.Generic
Imports System.Linq
Imports System.Linq.Expressions
Imports DataAccessLayer
Imports Dynamic
Public Class MemberCoreSpecializationSanadTotalLayer
    Inherits ObjectLayer(Of MemberCoreSpecializationSanadTotal)
    Implements IDisposable

    Public Property JustRunPlan As Boolean
    ''' <summary>
    ''' When True, Save neither inserts the total row through the base class nor deletes it again if
    ''' generation fails, so only the per-member sanads are built and papered.
    ''' </summary>
    Private Function GetObject(ByVal MEmberID As Decimal, ByVal MW_MemberTask As Integer, Optional ByVal ObjCollection As List(Of MemberCoreSpecializationSanad) = Nothing) As MemberCoreSpecializationSanad
        Try
            Dim MemberCoreSpecialization = Db.MemberCoreSpecializations.FirstOrDefault(Function(x) x.MemberCore = MEmberID And x.MW_MemberCourse = PropertyObject.MW_MemberCourse And x.MW_MemberTask = MW_MemberTask)
            If IsNothing(MemberCoreSpecialization) Then Return Nothing
            ' A stored sanad already tied to this specialization and this total means the member
            ' was handled before, so none is created again.
            If Db.MemberCoreSpecializationSanads.Where(Function(x) x.MemberCoreSpecialization = MemberCoreSpecialization.ID And x.MemberCoreSpecializationSanadTotal = PropertyObject.ID).Select(Function(x) x.ID).FirstOrDefault > 0 Then Return Nothing
            If Not IsNothing(ObjCollection) Then
                ' The pending collection is checked too, because sanads built earlier in the same
                ' batch are not yet in the database.
                If ObjCollection.Where(Function(x) x.MemberCoreSpecialization = MemberCoreSpecialization.ID And x.MemberCoreSpecializationSanadTotal = PropertyObject.ID).Count > 0 Then Return Nothing
            End If
            If MemberCoreSpecialization.LeftTaskCount Is Nothing And MemberCoreSpecialization.LeftCapacity Is Nothing Then Return Nothing 'بدلیل محدودیت ظرفیت
            ' A missing capacity is treated as 0 rather than passed on as null.
            Dim SanadCapacity As Integer? = PropertyObject.SanadCapacity
            If SanadCapacity Is Nothing Then SanadCapacity = 0


            ' With value type 2 the capacity acts as a percentage of MainCapacity, e.g.
            ' MainCapacity "200" and SanadCapacity 15 give 200 * 0.15 = 30; Convert.ToInt32 rounds
            ' halves to even, so 250 * 5% = 12.5 becomes 12.
            If PropertyObject.MW_SanadValueType = 2 And MemberCoreSpecialization.MainCapacity IsNot Nothing Then
                SanadCapacity = Convert.ToInt32(Decimal.Parse(MemberCoreSpecialization.MainCapacity) * (Decimal.Parse(SanadCapacity) / 100))
            End If
            Dim ObjSanad As New MemberCoreSpecializationSanad
            With ObjSanad
                .MemberCore = MemberCoreSpecialization.MemberCore
                .MemberCoreSpecialization = MemberCoreSpecialization.ID
                .MW_MemberCourse = MemberCoreSpecialization.MW_MemberCourse
                .MW_MemberTask = MW_MemberTask
                .SanadDate = PropertyObject.SanadDate
                ' FirstOrDefault gives Nothing when no user agent matches UserTableID, leaving the
                ' sanad without a user name.
                .UserSanad = Db.UserAgents.Where(Function(x) x.ID = Me.UserTableID).Select(Function(x) x.FullName).FirstOrDefault
                .BI_MemberSanadType = -1
                .SanadCapacity = SanadCapacity
                .SanadTask = PropertyObject.SanadTask
                .SanadTime = PropertyObject.SanadTime
                .UserComment = "ثبت سند گروهی :" & PropertyObject.Description
                .MW_MemberSanadValue = PropertyObject.MW_MemberSanadValue
                .ExpireDate = PropertyObject.ExpireDate
                .MW_MemberDegree = MemberCoreSpecialization.MW_MemberDegree
                .MemberCoreSpecializationSanadTotal = PropertyObject.ID
            End With
            Return ObjSanad
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Overrides Sub Save(ByVal Action As ObjectControl)
        Try
            If Action = ObjectControl.Delete Then
                ' Child sanads are deleted before their total row, so no sanad is left pointing at
                ' a removed total.
                GeneralRule.Exec("delete from MemberCoreSpecializationSanad  where MemberCoreSpecializationSanadTotal=" & PropertyObject.ID)
                GeneralRule.Exec("delete from MemberCoreSpecializationSanadTotal  where ID=" & PropertyObject.ID)

            ElseIf Action = ObjectControl.Insert Then
                ' Empty date and time fall back to the current day and time before anything is
                ' saved.
                If String.IsNullOrWhiteSpace(PropertyObject.SanadDate) Then PropertyObject.SanadDate = GeneralObject.Today
                If String.IsNullOrWhiteSpace(PropertyObject.SanadTime) Then PropertyObject.SanadTime = GeneralObject.GetSimpleTimeNow
                If Not String.IsNullOrWhiteSpace(PropertyObject.ExpireDate) Then
                    ' The dates are compared as strings, so this matches date order only when both
                    ' share one fixed format.
                    If PropertyObject.ExpireDate <= GeneralObject.Today Then Throw New Exception("تاریخ انقضای سند نباید از تاریخ امروز کوچکتر باشد")
                End If
                ' The stored condition keeps single quotes as "!", which are restored here before
                ' the query runs against SourceObjectName.
                Dim tb = GeneralObject.GetData("Select distinct ID from " & PropertyObject.SourceObjectName & "  where " & PropertyObject.TsqlCustomeCondition.Replace("!", "'"))
                If tb.Rows.Count = 0 Then Throw New Exception("خطا عضو مشمول شرط ثبت شده در نمایندگی شما وجود ندارد و امکان ثبت نمی باشد")
                Dim MW_MemberTask As New List(Of Integer)
                ' A null task is treated like -1, which means both tasks 1 and 2.
                If PropertyObject.MW_MemberTask Is Nothing Then PropertyObject.MW_MemberTask = -1
                If PropertyObject.MW_MemberTask = -1 Then
                    MW_MemberTask.Add(1)
                    MW_MemberTask.Add(2)
                    ' The field is cleared after expanding to both tasks, so the total row saved
                    ' just below stores null for "all tasks".
                    PropertyObject.MW_MemberTask = Nothing
                Else
                    MW_MemberTask.Add(PropertyObject.MW_MemberTask)
                End If
                If Not JustRunPlan Then MyBase.Save(ObjectControl.Insert)

                Dim coll As New List(Of MemberCoreSpecializationSanad)
                Dim LayerSanad As New MemberCoreSpecializationSanadLayer(1, UserTableID)
                ' Each matching member is paired with each selected task, giving up to two sanads
                ' per member.
                For Each row As DataRow In tb.Rows
                    For Each item In MW_MemberTask
                        Dim MemberCore As String = row(0).ToString
                        If String.IsNullOrWhiteSpace(MemberCore) Then Continue For
                        ' A separate data context is used and submitted at once, so the old sanad
                        ' of this member under this total is gone before GetObject checks for
                        ' existing ones.
                        If PropertyObject.ID > 0 Then 'حذف اسناد تولید شده در حالت ویرایش
                            Dim Ndb As New DataModelDataContext
                            Dim sanadexist = Ndb.MemberCoreSpecializationSanads.Where(Function(x) x.MemberCoreSpecializationSanadTotal = PropertyObject.ID And x.MemberCore = Convert.ToDecimal(MemberCore)).FirstOrDefault
                            If Not IsNothing(sanadexist) Then
                                Ndb.MemberCoreSpecializationSanads.DeleteOnSubmit(sanadexist)
                                Ndb.SubmitChanges()
                            End If
                        End If
                        ' The string ID is converted to Decimal implicitly here; passing coll lets
                        ' GetObject skip duplicates built in this loop.
                        Dim obj = GetObject(MemberCore, item, coll)
                        If IsNothing(obj) Then Continue For
                        coll.Add(obj)
                    Next
                Next
                ' Sanads are papered in one call unless the total's type is 2, in which case they
                ' are only built.
                If PropertyObject.MW_MemberCoreSpecializationSanadTotalType <> 2 Or PropertyObject.MW_MemberCoreSpecializationSanadTotalType Is Nothing Then
                    LayerSanad.PaperAll(coll)
                End If
            End If
        Catch ex As Exception
            ' On any failure the total row inserted above is removed so no total is left without
            ' its sanads, then the error is rethrown.
            If Not JustRunPlan Then
                GeneralRule.Exec("Delete from MemberCoreSpecializationSanadTotal  where ID=" & PropertyObject.ID.ToString)
            End If
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Applies every active automatic total (MW_ExcuteSanad = 2, with no expiry or one after today)
    ''' to a single member, and papers all resulting sanads together.
    ''' </summary>
    Public Sub GenerateSanad(ByVal pMemberCoreID As Decimal)
        Try
            ' A fresh data context makes the query see totals saved since this layer was created.
            Db = New DataModelDataContext
            Dim coll As New List(Of MemberCoreSpecializationSanad)
            Dim LayerSanad As New MemberCoreSpecializationSanadLayer(1, UserTableID)
            For Each item In (From x In Db.MemberCoreSpecializationSanadTotals Where x.MW_ExcuteSanad = 2 And (x.ExpireDate Is Nothing Or x.ExpireDate = "" Or x.ExpireDate > GeneralObject.Today)).ToList
                ' The total's own condition is narrowed to this member's ID, so any row back means
                ' the member qualifies.
                Dim NewMemberTable As String = "Select ID from " & item.SourceObjectName & " where ID=" & pMemberCoreID & " and " & item.TsqlCustomeCondition.Replace("!", "'")
                If GeneralRule.GetData(NewMemberTable).Rows.Count > 0 Then
                    Dim MW_MemberTask As New List(Of Integer)
                    Dim ConstAll As Integer = -1
                    ' Null and -1 both select tasks 1 and 2, as in Save.
                    If (If(item.MW_MemberTask, ConstAll)) = ConstAll Then
                        MW_MemberTask.Add(1)
                        MW_MemberTask.Add(2)
                    Else
                        MW_MemberTask.Add(item.MW_MemberTask)
                    End If
                    For Each memberTaskItem In MW_MemberTask
                        ' GetObject reads course, capacity and other values from PropertyObject,
                        ' so it is switched to the current total before each call.
                        Me.PropertyObject = item
                        Dim obj = GetObject(pMemberCoreID, memberTaskItem, coll)
                        If IsNothing(obj) Then Continue For
                        obj.UserComment = "بصورت خودکار بدلیل سند گروهی ذیل " & item.Description
                        ' Automatic sanads carry a system user and the time of generation instead
                        ' of the total's own date and time.
                        obj.UserSanad = "سیستمی"
                        obj.SanadDate = GeneralObject.Today
                        obj.SanadTime = GeneralObject.GetSimpleTimeNow
                        coll.Add(obj)
                    Next
                End If
            Next
            LayerSanad.PaperAll(coll)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Finds this member's original sanads (no ParentID) whose non-empty expiry is today or
    ''' earlier, and for those with value 1 builds a reversing copy with value 2 that points back to
    ''' the original.
    ''' </summary>
    Public Sub CheckExpireSanad(ByVal pMemberCoreID As Decimal)
        Try
            db = New DataModelDataContext
            Dim coll As New List(Of MemberCoreSpecializationSanad)
            Dim GObj As New GeneralObject
            Dim LayerSanad As New MemberCoreSpecializationSanadLayer(1, UserTableID)
            For Each item In (From x In Db.MemberCoreSpecializationSanads Where x.MemberCore = pMemberCoreID And x.ExpireDate <> "" And x.ExpireDate <= GeneralObject.Today And x.ParentID Is Nothing).ToList
                If item.MW_MemberSanadValue = 1 Then
                    Dim objsanad As New MemberCoreSpecializationSanad
                    ' The copy starts from all fields of the expired sanad; only the fields set
                    ' below differ.
                    GObj.CopyObjectForUpdate(item, objsanad)
                    objsanad.MW_MemberSanadValue = 2
                    objsanad.ParentID = item.ID
                    objsanad.SanadDate = GeneralObject.Today
                    objsanad.SanadTime = GeneralObject.GetSimpleTimeNow
                    ' The reversing sanad gets an empty expiry, so it falls outside the expiry
                    ' filter in later calls.
                    objsanad.ExpireDate = ""
                    objsanad.BI_MemberSanadType = -2
                    objsanad.UserSanad = "سیستمی"
                    objsanad.UserComment = "بدلیل اتمام تاریخ انقضا سندی جهت برگشت سند اولیه بصورت خودکار ثبت گردید"
                    coll.Add(objsanad)
                End If
            Next
            ' All reversals are papered together; an empty collection is passed on as well when
            ' nothing has expired.
            LayerSanad.PaperAll(coll)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub New()
        MyBase.New(0, "MemberCoreSpecializationSanadTotal")
    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreSpecializationSanadTotal")
    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreSpecializationSanadTotal", PUserID)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' No resources are held, so disposing only sets the flag.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
