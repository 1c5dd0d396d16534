Option Compare Text
Imports DataAccessLayer
''' <summary>
''' Works with the `UserAgent` table through the generic `ObjectLayer` base: login checks for
''' several application types, login stamping, user lists, and a `Save` that enforces unique user
''' names and default values before handing off to the base.
''' </summary>
Public Class UserAgentLayer
    Inherits ObjectLayer(Of DataAccessLayer.UserAgent)
    Implements IDisposable

    ''' <summary>
    ''' Set once `Dispose` has run; there is nothing to release, so it only records the call.
    ''' </summary>
    Private disposedValue As Boolean = False

    ''' <summary>
    ''' Every constructor passes the table name `"UserAgent"` to the base; this one passes 0 as the
    ''' first base argument.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "UserAgent")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "UserAgent")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "UserAgent", PUserID)
    End Sub


    ''' <summary>
    ''' Always returns an empty string; the `Try` block only rethrows.
    ''' </summary>
    Public Function LimitationUser() As String
        Try
            Return ""
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub LoginDateAndTime(pID As Decimal, pIP As String)
        Try
            ' The login time is stored as text: the `Today` value, a space, then the
            ' `GetSimpleTimeNow` value. Single quotes in the IP are doubled so the SQL literal
            ' stays closed, so `a'b` becomes `a''b`.
            GeneralRule.Exec("Update UserAgent set LogInDateAndTime=N'" & GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow() & "',IP='" & Replace(pIP, "'", "''") & "' where ID=" & pID)
            ' The history row gets its own timestamp from a second pair of calls, so it can differ
            ' slightly from the one written above. `FullName` is Nothing when no user has `pID`.
            Dim b As New UserLogin With {.FullName = (From x In Db.UserAgents Where x.ID = pID Select x.FullName).FirstOrDefault, .IP = pIP, .LoginDataAndTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()}
            Db.UserLogins.InsertOnSubmit(b)
            ' Only the `UserLogins` insert goes through `SubmitChanges`; the update above already
            ' ran through `GeneralRule.Exec`.
            Db.SubmitChanges()
        Catch ex As Exception
            Throw
        End Try
    End Sub


    Public Function GetForElection()
        Try
            ' Returns users with an access row on any resource whose `Comment` contains
            ' `"Election"`. `Distinct` collapses a user who has several such rows into one entry.
            Return (From x In Db.ResourceAccessAgents Where x.ResourceAgent1.Comment.Contains("Election") Select New With {.ID = x.UserAgent, .FullName = x.UserAgent1.FullName}).Distinct.ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetActiveUser()
        ' A user whose `MW_Validation` is Nothing counts as active, matching the default that
        ' `Save` assigns.
        Return (From i In Db.UserAgents Where i.MW_Validation = MW_ValidationValue.Active Or i.MW_Validation Is Nothing Select i).ToList
    End Function
   
    ''' <summary>
    ''' There are two routes to success. The first is a direct Allow row for this user on a
    ''' `CallCenter` resource commented `"CallCenter"`. The second is an active user whose personnel
    ''' role has an Allow row on any `AdminApp` resource. `PropertyObject` is set as a side effect.
    ''' </summary>
    Public Overloads Function Validate(PUserName As String, PPassWord As String) As UserAgent
        Try
            PropertyObject = (From z In Db.ResourceAccessAgents Where (z.UserAgent1.MW_Validation = MW_ValidationValue.Active Or z.UserAgent1.MW_Validation Is Nothing) And z.MW_SecurAccess = MW_SecurAccessValue.Allow And z.ResourceAgent1.MW_ResourceType = MW_ResourceTypeValue.CallCenter And z.UserAgent1.UserName = PUserName And z.UserAgent1.PassWord = PPassWord And (z.ResourceAgent1.Comment = "CallCenter") Select z.UserAgent1).FirstOrDefault
            If PropertyObject Is Nothing Then
                ' On this route, `PropertyObject` stays set to the matched user even when the role
                ' check below fails and Nothing is returned.
                PropertyObject = (From x In Db.UserAgents Where (x.MW_Validation = MW_ValidationValue.Active Or x.MW_Validation Is Nothing) And x.UserName = PUserName And x.PassWord = PPassWord).FirstOrDefault
                If PropertyObject Is Nothing Then Return Nothing
                Dim PRole As Integer? = (From x In Db.PersonelAgents Where x.ID = PropertyObject.PersonelAgent Select x.MW_PersonelAgentRole).FirstOrDefault
                ' `FirstOrDefault` on a `Decimal` yields 0 when no row matches, so the test below
                ' means "some access row was found".
                Dim accessID As Decimal = (From z In Db.ResourceAccessAgents Where z.MW_SecurAccess = MW_SecurAccessValue.Allow And z.ResourceAgent1.MW_ResourceType = MW_ResourceTypeValue.AdminApp And z.RoleAgent = PRole Select z.ID).FirstOrDefault
                If accessID > 0 Then
                    Return PropertyObject
                End If
                Return Nothing
            End If
            Return PropertyObject
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only direct user access rows on an `AdminApp` resource commented `"Administrator"` qualify;
    ''' there is no role fallback. The result, or Nothing, is also kept in `PropertyObject`.
    ''' </summary>
    Public Function ValidateAdmin(PUserName As String, PPassWord As String) As UserAgent
        Try
            Me.PropertyObject = (From z In Db.ResourceAccessAgents Where (z.UserAgent1.MW_Validation = MW_ValidationValue.Active Or z.UserAgent1.MW_Validation Is Nothing) And z.MW_SecurAccess = MW_SecurAccessValue.Allow And z.ResourceAgent1.MW_ResourceType = MW_ResourceTypeValue.AdminApp And z.UserAgent1.UserName = PUserName And z.UserAgent1.PassWord = PPassWord And (z.ResourceAgent1.Comment = "Administrator") Select z.UserAgent1).FirstOrDefault
            Return Me.PropertyObject
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' With no `As` clause the function returns `Object`, and the result is an anonymous projection
    ''' rather than a `UserAgent` entity. It does not touch `PropertyObject`.
    ''' </summary>
    Public Function ValidateWebApplication(PUserName As String, PPassWord As String)
        Try
            ' This direct route also requires the linked personnel record to be exactly Active;
            ' Nothing does not count here.
            Dim u = (From z In Db.ResourceAccessAgents Where (z.UserAgent1.MW_Validation = MW_ValidationValue.Active Or z.UserAgent1.MW_Validation Is Nothing) And z.MW_SecurAccess = MW_SecurAccessValue.Allow And z.ResourceAgent1.MW_ResourceType = MW_ResourceTypeValue.WebControl And (z.UserAgent1.PersonelAgent1.MW_Validation = MW_ValidationValue.Active) And z.UserAgent1.UserName = PUserName And z.UserAgent1.PassWord = PPassWord).Select(Function(z) New With {.ID = z.UserAgent1.ID, .FirstName = z.UserAgent1.FirstName, .LastName = z.UserAgent1.LastName, .FullName = z.UserAgent1.FullName, .RoleAgent = z.UserAgent1.RoleAgent, .PersonelAgent = z.UserAgent1.PersonelAgent}).FirstOrDefault
            If u Is Nothing Then
                ' The fallback checks only the user's own validation and not the personnel
                ' record's, then looks for an Allow `WebControl` row for the personnel role.
                Dim matchedUser As UserAgent = (From x In Db.UserAgents Where (x.MW_Validation = MW_ValidationValue.Active Or x.MW_Validation Is Nothing) And x.UserName = PUserName And x.PassWord = PPassWord).FirstOrDefault
                If matchedUser Is Nothing Then Return Nothing
                ' In this shape, `RoleAgent` carries the personnel role instead of the user's own
                ' `RoleAgent` column.
                Return (From z In Db.ResourceAccessAgents Where z.MW_SecurAccess = MW_SecurAccessValue.Allow And z.ResourceAgent1.MW_ResourceType = MW_ResourceTypeValue.WebControl And z.RoleAgent = matchedUser.PersonelAgent1.MW_PersonelAgentRole).Select(Function(z) New With {.ID = matchedUser.ID, .FirstName = matchedUser.FirstName, .LastName = matchedUser.LastName, .FullName = matchedUser.FullName, .RoleAgent = matchedUser.PersonelAgent1.MW_PersonelAgentRole, .PersonelAgent = matchedUser.PersonelAgent}).FirstOrDefault
            End If
            Return u
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Only a direct Allow row on an `AdminWebSite` resource qualifies, and both the user and the
    ''' personnel record must be active. There is no role fallback.
    ''' </summary>
    Public Function ValidateAdminWeb(PUserName As String, PPassWord As String)
        Try
            Dim u = (From z In Db.ResourceAccessAgents Where (z.UserAgent1.MW_Validation = MW_ValidationValue.Active Or z.UserAgent1.MW_Validation Is Nothing) And (z.UserAgent1.PersonelAgent1.MW_Validation = MW_ValidationValue.Active) And z.MW_SecurAccess = MW_SecurAccessValue.Allow And z.ResourceAgent1.MW_ResourceType = MW_ResourceTypeValue.AdminWebSite And z.UserAgent1.UserName = PUserName And z.UserAgent1.PassWord = PPassWord).Select(Function(z) New With {.ID = z.UserAgent1.ID, .FirstName = z.UserAgent1.FirstName, .LastName = z.UserAgent1.LastName, .FullName = z.UserAgent1.FullName, .RoleAgent = z.UserAgent1.RoleAgent, .PersonelAgent = z.UserAgent1.PersonelAgent}).FirstOrDefault
            Return u
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetUserForAlarmReport()
        Try
            ' Lists every user, whatever the validation state.
            Return (From x In Db.UserAgents Select New With {.ID = x.ID, .FullName = x.FullName}).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Follows the same two steps as `Validate`, but here the first step needs an `AdminApp`
    ''' resource commented `"CallCenter"`. It leaves `PropertyObject` unchanged.
    ''' </summary>
    Function ValidateTransaction(PUserName As String, PPassWord As String)
        Try
            Dim u = (From z In Db.ResourceAccessAgents Where (z.UserAgent1.MW_Validation = MW_ValidationValue.Active Or z.UserAgent1.MW_Validation Is Nothing) And z.MW_SecurAccess = MW_SecurAccessValue.Allow And z.ResourceAgent1.MW_ResourceType = MW_ResourceTypeValue.AdminApp And z.UserAgent1.UserName = PUserName And z.UserAgent1.PassWord = PPassWord And (z.ResourceAgent1.Comment = "CallCenter")).Select(Function(z) z.UserAgent1).FirstOrDefault
            If u Is Nothing Then
                Dim u2 = (From x In Db.UserAgents Where (x.MW_Validation = MW_ValidationValue.Active Or x.MW_Validation Is Nothing) And x.UserName = PUserName And x.PassWord = PPassWord).FirstOrDefault
                If u2 Is Nothing Then Return Nothing
                Dim PRole As Integer? = (From x In Db.PersonelAgents Where x.ID = u2.PersonelAgent Select x.MW_PersonelAgentRole).FirstOrDefault
                Dim accessID As Decimal = (From z In Db.ResourceAccessAgents Where z.MW_SecurAccess = MW_SecurAccessValue.Allow And z.ResourceAgent1.MW_ResourceType = MW_ResourceTypeValue.AdminApp And z.RoleAgent = PRole Select z.ID).FirstOrDefault
                If accessID > 0 Then Return u2
                Return Nothing
            End If
            Return u
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetPersonelAgent() As PersonelAgent
        Try
            ' Uses `UserTableID` from the base to find the current user's personnel record.
            ' Returns Nothing when there is none.
            Return (From i In Db.UserAgents Where i.ID = Me.UserTableID Select i.PersonelAgent1).FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function GetPersonelAgentID() As Decimal?
        Try
            ' When no user matches, `FirstOrDefault` gives Nothing and reading `.ID` throws. The
            ' `Catch` turns that, and any other error, into Nothing.
            Return (From i In Db.UserAgents Where i.ID = Me.UserTableID Select i.PersonelAgent1).FirstOrDefault.ID
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
 
    Public Overrides Sub Save(Action As ObjectControl)
        Try
            If Action = ObjectControl.Insert Then
                ' An insert is refused if any existing row already has this `UserName`.
                If (From x In Db.UserAgents Where x.UserName = PropertyObject.UserName).FirstOrDefault IsNot Nothing Then Throw New Exception("نام کاربری تکراری می باشد لطفا نام کاربری دیگری را انتخاب فرمایید")
            End If
            If Action = ObjectControl.Update Then
                ' An update excludes its own row, so keeping the same name is allowed.
                If (From x In Db.UserAgents Where x.ID <> PropertyObject.ID And x.UserName = PropertyObject.UserName).FirstOrDefault IsNot Nothing Then Throw New Exception("نام کاربری تکراری می باشد لطفا نام کاربری دیگری را انتخاب فرمایید")
            End If
            If Not PropertyObject.MW_Validation.HasValue Then
                PropertyObject.MW_Validation = MW_ValidationValue.Active
            End If
            ' Missing names are copied from the linked personnel record. The `valid` action skips
            ' this step.
            If PropertyObject.FirstName Is Nothing And Not Action = ObjectControl.valid Then
                Dim persfn = (From x In Db.PersonelAgents Where x.ID = PropertyObject.PersonelAgent Select x.FirstName).FirstOrDefault
                Dim perslLN = (From x In Db.PersonelAgents Where x.ID = PropertyObject.PersonelAgent Select x.LastName).FirstOrDefault
                PropertyObject.FirstName = persfn
                PropertyObject.LastName = perslLN
            End If
            ' `valid` means deactivate: after `GetOne` with the current ID, validation is set to
            ' `NoneActive` and the record is saved as an `Update`. Because `Action` was still
            ' `valid` above, neither duplicate-name check ran for this path.
            If Action = ObjectControl.valid Then
                GetOne(Me.PropertyObject.ID)
                PropertyObject.MW_Validation = MW_ValidationValue.NoneActive
                Action = ObjectControl.Update
            End If
            MyBase.Save(Action)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' This follows the standard dispose pattern with no resources, so both branches only set the
    ''' flag.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' `SuppressFinalize` is called after `Dispose(True)` as the pattern requires, although the
    ''' class declares no finalizer.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    End Class
