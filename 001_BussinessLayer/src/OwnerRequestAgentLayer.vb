' Saves owner request agent records and creates the type-16 pre-cost sanad linked to them. Save
' copies the request's personal data into an OwnerRegisterInfo row and its type-9 OwnerProject
' through a separate data context. It then stores the register ID on the request and lets the base
' class write the request. On insert, a positive PreCost27 in the agent settings makes
' GeneratePreCostSanad replace unconfirmed type-16 sanads with one for the unpaid remainder.
' PayOwnerRequestAgent records a payment on the caller's context and leaves submitting to the
' caller.
Option Compare Text
Imports DataAccessLayer
Imports System.Linq.Dynamic
Public Class OwnerRequestAgentLayer
    Inherits ObjectLayer(Of OwnerRequestAgent)
    Implements IDisposable


    Public Overrides Sub Save(Action As ObjectControl)
        Try

            ' Deletes skip the register sync and go straight to the base save.
            If Action <> ObjectControl.Delete Then

                ' The request date and time are stamped only while the date is empty, so later
                ' edits keep the first values.
                If String.IsNullOrWhiteSpace(PropertyObject.RequestDate) Then
                    PropertyObject.RequestDate = Today()
                    PropertyObject.RequestTime = GetSimpleTimeNow()
                End If

                If Not String.IsNullOrWhiteSpace(PropertyObject.NationalCode) Then
                    ' DB1 is separate from the base Db, so the register and project are committed
                    ' by their own SubmitChanges before MyBase.Save runs.
                    Dim DB1 As New DataModelDataContext

                    ' A register is matched by national code only through a type-9 project. A
                    ' register with that code but no type-9 project is not found, and a new one is
                    ' built.
                    Dim R As OwnerRegisterInfo = (From x In DB1.OwnerProjects Where x.MW_ProjectOwnerType = 9 And x.OwnerRegisterInfo1.NationalCode = PropertyObject.NationalCode Select x.OwnerRegisterInfo1).FirstOrDefault()
                    If R Is Nothing Then
                        R = New OwnerRegisterInfo
                    End If
                    With R

                        .FirstName = PropertyObject.FirstName
                        .LastName = PropertyObject.LastName
                        .NationalCode = PropertyObject.NationalCode
                        .Mobile = PropertyObject.Mobile
                        .PhoneNumber = PropertyObject.PhoneNumber
                        ' CreatedDate and Creator are overwritten on every save, including for an
                        ' existing register.
                        .CreatedDate = Today()
                        .Creator = UserTableID
                        .BI_City = PropertyObject.BI_City
                    End With

                    ' For a newly built R the collection is empty, so a new type-9 project is
                    ' made.
                    Dim OP = (From p In R.OwnerProjects Where p.MW_ProjectOwnerType = 9).FirstOrDefault()
                    If OP Is Nothing Then
                        OP = New OwnerProject
                        OP.MW_ProjectOwnerType = 9
                    End If
                    With OP
                        .CreatedDate = Today()
                        .Creator = UserTableID
                        .BI_City = PropertyObject.BI_City
                        .PhoneProject = R.PhoneNumber
                        .UnitCount = PropertyObject.FloorCount
                        .MainMetraj = PropertyObject.TotalMetraj
                    End With


                    ' Only a new project is linked to R and inserted; an existing one keeps its link.
                    If OP.ID = 0 Then
                        ' Linking the new project to R through the association lets a new R be
                        ' inserted along with it.
                        OP.OwnerRegisterInfo1 = R
                        DB1.OwnerProjects.InsertOnSubmit(OP)
                    End If

                    DB1.SubmitChanges()

                    ' R.ID holds the stored identity only after the SubmitChanges above.
                    PropertyObject.OwnerRegisterInfo = R.ID

                End If

            End If

            MyBase.Save(Action)

            If Action = ObjectControl.Insert Then
                ' Nothing when there is no settings row or the column is null. Nothing > 0 is then
                ' not True, so no sanad is generated.
                Dim PreCost As Nullable(Of Integer) = (From x In Db.AgentSettings Select x.PreCost27).FirstOrDefault()

                If PreCost > 0 Then
                    GeneratePreCostSanad(PropertyObject.ID)
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub GeneratePreCostSanad(pID As Decimal)
        Try
            Dim OldPaied As Nullable(Of Integer) = 0

            Dim preCost As Nullable(Of Integer) = (From x In Db.AgentSettings
                                                 Select x.PreCost27).FirstOrDefault()

            Dim OwnerRequestAgent = ReturnOne(pID)
            If OwnerRequestAgent IsNot Nothing Then

                ' Only the first member core row is used, and one is created only when none exists
                ' and the settings give a positive preCost.
                Dim OR_M = Db.OwnerRequestAgentMemberCores.Where(Function(x) x.OwnerRequestAgent = pID).FirstOrDefault()
                If OR_M Is Nothing AndAlso preCost > 0 Then
                    OR_M = New OwnerRequestAgentMemberCore
                    With OR_M
                        .OwnerRequestAgent = pID
                        .PreCost = preCost
                        Db.OwnerRequestAgentMemberCores.InsertOnSubmit(OR_M)
                        Db.SubmitChanges()
                    End With
                End If
                ' When the settings have no PreCost27, the amount already stored on the member
                ' core row is used instead.
                If preCost Is Nothing Then
                    If OR_M IsNot Nothing Then
                        preCost = OR_M.PreCost
                    End If
                End If
                If preCost Is Nothing Then
                    preCost = 0
                End If

                ' Any failure of the sum or its conversion is swallowed, and OldPaied keeps its 0.
                Try
                    ' Only sanads with a non-empty DateConfirmFishOwner count as already paid.
                    OldPaied = CInt((From x In Db.MemberCoreActivitySanads
                    Where x.MW_TariffGroupProjectType = 16 And x.OwnerRequestAgent = pID And x.DateConfirmFishOwner <> ""
                    Select x.TotalSanadValue).Sum())

                Catch ex As Exception

                End Try

                If OldPaied Is Nothing Then
                    OldPaied = 0
                End If

                ' Example: preCost 500 and confirmed payments of 200 give 300 > 0, so a new sanad
                ' is built. When payments reach preCost, nothing changes and open sanads stay.
                If preCost - OldPaied > 0 Then

                    ' Open type-16 sanads are deleted so that one unconfirmed sanad remains. The
                    ' deletes and the insert commit together at the SubmitChanges below.
                    Dim R_sans = (From x In Db.MemberCoreActivitySanads
                    Where x.MW_TariffGroupProjectType = 16 And x.OwnerRequestAgent = OwnerRequestAgent.ID And (x.DateConfirmFishOwner Is Nothing Or x.DateConfirmFishOwner = "")).ToList()
                    If R_sans.Count > 0 Then
                        Db.MemberCoreActivitySanads.DeleteAllOnSubmit(R_sans)
                    End If

                    Dim Sanad As New MemberCoreActivitySanad
                    With Sanad
                        .MW_TariffGroupProjectType = 16

                        ' The amount comes from the stored PreCost on OR_M, not from the local preCost, so a
                        ' row created earlier keeps its own amount.
                        .TotalSanadValue = OR_M.PreCost - OldPaied
                        ' CommenFish carries the member core row's ID as text.
                        .CommenFish = OR_M.ID.ToString()
                        Dim Comment As String = ""
                        ' These writes change the request entity tracked by Db, so the
                        ' SubmitChanges below also stores the empty names.
                        If OR_M.OwnerRequestAgent1.FirstName Is Nothing Then
                            OR_M.OwnerRequestAgent1.FirstName = ""
                        End If
                        If OR_M.OwnerRequestAgent1.LastName Is Nothing Then
                            OR_M.OwnerRequestAgent1.LastName = ""
                        End If
                        .CommentConfirm = OR_M.OwnerRequestAgent1.FirstName & " " & OR_M.OwnerRequestAgent1.LastName & "-" & OR_M.OwnerRequestAgent1.NationalCode
                        .TaxValue = 0

                        If OwnerRequestAgent.OwnerRegisterInfo IsNot Nothing Then
                            ' The register's first project ID is used. FirstOrDefault gives the
                            ' default when the register has none.
                            .OwnerProject = (From x In Db.OwnerProjects Where x.OwnerRegisterInfo = OwnerRequestAgent.OwnerRegisterInfo Select x.ID).FirstOrDefault()
                        End If

                        .OwnerRequestAgent = OR_M.OwnerRequestAgent
                        .SanadDate = Today()
                        .SanadTime = GetSimpleTimeNow()
                        .ProjectNID = OwnerRequestAgent.ProjectNID
                        .MainMetrajInfo = OwnerRequestAgent.TotalMetraj

                        ' The payable amount starts equal to the full sanad value.
                        .PayValue = .TotalSanadValue
                    End With
                    Db.MemberCoreActivitySanads.InsertOnSubmit(Sanad)
                    Db.SubmitChanges()
                End If
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Has no return type and no Return, so it yields Nothing. pOwnerRequestAgent must match a
    ''' request, otherwise the next query throws on Nothing. Changes are not submitted here.
    ''' </summary>
    Public Function PayOwnerRequestAgent(pOwnerRequestAgent As Decimal, RefNO As String, pMW_TariffGroupProjectType As Integer, ByRef pDB As DataModelDataContext)
        Try
            Dim OwnerRequestAgent = New OwnerRequestAgent
            OwnerRequestAgent = (From x In pDB.OwnerRequestAgents Where x.ID = pOwnerRequestAgent).FirstOrDefault()

            ' A member core row not yet paid is preferred. Otherwise the one with the highest ID
            ' is taken.
            Dim OR_M = (From x In pDB.OwnerRequestAgentMemberCores Where x.OwnerRequestAgent = OwnerRequestAgent.ID And (x.PayDateTime Is Nothing Or x.PayDateTime = "")).FirstOrDefault()
            If OR_M Is Nothing Then
                OR_M = (From x In pDB.OwnerRequestAgentMemberCores Where x.OwnerRequestAgent = OwnerRequestAgent.ID Order By x.ID Descending).FirstOrDefault()
            End If
            ' Type 16 sets status 15 and fills the first payment fields. Type 17 sets status 14
            ' and the final payment fields. Other types change nothing.
            If pMW_TariffGroupProjectType = 16 Then
                OwnerRequestAgent.MW_ComplainantStatuse = 15
                If OR_M IsNot Nothing Then
                    ' Stored as one string made of date, a space and time.
                    OR_M.PayDateTime = Today() & " " & GetSimpleTimeNow()
                    OR_M.PayRefNO = RefNO
                End If
            End If
            If pMW_TariffGroupProjectType = 17 Then
                OwnerRequestAgent.MW_ComplainantStatuse = 14
                If OR_M IsNot Nothing Then
                    OR_M.FinalPayDateTime = Today() & " " & GetSimpleTimeNow()
                    OR_M.FinalPayRefNO = RefNO
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function
#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' With no user, 0 is passed as the user ID to the base.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "OwnerRequestAgent")

    End Sub
    Public Sub New(PUserID As Integer)
        MyBase.New(PUserID, "OwnerRequestAgent")
    End Sub

    Public Sub New(i As Integer, PUserID As Integer)
        MyBase.New(i, "OwnerRequestAgent", PUserID)
    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' No resources are released; only the flag is set.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Finalization is suppressed, although the class declares no finalizer.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
