' Saves owner project records through the inherited ObjectLayer save and adds rules for deleting,
' inserting and updating them. Save checks and prepares PropertyObject, calls MyBase.Save, and
' then runs follow-up work on the stored row: raw SQL updates, structure-type rows, status changes
' and sanad calls through OwnerRegisterInfoLayer. SaveOwnerProjectFromProjectNIDObject returns or
' creates an owner project that mirrors a ProjectNID row, and relies on GetOwnerRegisterInfo to
' reuse or build the owner's register info keyed by mobile number. Every query and SubmitChanges
' goes through the inherited Db context, so rows queued by one step are written by the next submit
' on it.
Option Compare Text
Imports DataAccessLayer
Public Class OwnerProjectLayer
    Inherits ObjectLayer(Of OwnerProject)
    Implements IDisposable

    ''' <summary>
    ''' Save sets this only on an insert with MW_GasReportBranchType above 0 and a blank
    ''' Extra_IsFromAgent, using the value SaveFixSanadGas returns. In every other case it keeps its
    ''' earlier value, which starts at 0.
    ''' </summary>
    Public FixMemberCoreActivitySanad As Decimal

    ''' <summary>
    ''' Steps run in a fixed order: delete checks and an early return, then pre-save preparation,
    ''' then MyBase.Save, then post-save work that needs the stored ID.
    ''' </summary>
    Public Overrides Sub Save(Action As DataAccessLayer.ObjectControl)
        Try

            Dim tempID As String = ""
            If Action = ObjectControl.Update Then
                tempID = (From x In Db.OwnerProjects
                          Where
                       x.ID = PropertyObject.ID
                Select X.IntroFileUrl).FirstOrDefault
            End If

            If Action = ObjectControl.Delete Then
                ' Reloads the record by ID so the delete checks below work on PropertyObject as
                ' loaded by GetOne.
                GetOne(PropertyObject.ID)

                If PropertyObject.ProjectNID IsNot Nothing Then
                    Throw New Exception("بروز خطا بدلیل وجود سابقه در اطلاعات بنا امکان حذف نمی باشد")
                End If
                ' Only owner types 7, 1 and 2 may be deleted. Any other value throws before
                ' anything is queued.
                If PropertyObject.MW_ProjectOwnerType = 7 OrElse PropertyObject.MW_ProjectOwnerType = 1 OrElse PropertyObject.MW_ProjectOwnerType = 2 Then


                Else
                    Throw New Exception("بروز خطا بدلیل وجود سابقه در پذیرش اطلاعات این درخواست در سازمان امکان حذف وجود ندارد")

                End If
                ' Child structure-type rows are queued for deletion on the shared Db before
                ' MyBase.Save deletes the project itself.
                Dim StructureType = (From x In Db.OwnerStructureTypes
                                     Where
                                     x.OwnerProject = PropertyObject.ID).ToList

                If StructureType.Count > 0 Then
                    Db.OwnerStructureTypes.DeleteAllOnSubmit(StructureType)


                End If
                MyBase.Save(Action)
                Return
            End If

            If Action <> ObjectControl.Delete Then
                ' The province always follows the city. If no BI_Cities row matches,
                ' FirstOrDefault leaves the type's default value.
                If PropertyObject.BI_City > 0 Then
                    PropertyObject.BI_Province = (From x In Db.BI_Cities
                                                   Where
                                                   x.ID = PropertyObject.BI_City
                                                   Select
                                                   x.BI_Province).FirstOrDefault
                End If
            End If
            If Action = ObjectControl.Insert Then


                ' "-1" counts as "no NID", so the record skips both the uniqueness check and the
                ' ProjectNID link below.
                If PropertyObject.NID = "-1" Then
                    PropertyObject.NID = ""
                End If
                If Not String.IsNullOrWhiteSpace(PropertyObject.NID) Then

                    Dim nidnn = (From x In Db.OwnerProjects
                                 Where
                                    x.NID = PropertyObject.NID Select x.ID).FirstOrDefault
                    ' FirstOrDefault gives 0 when no row matches, so any ID above 0 means another
                    ' project already holds this NID.
                    If nidnn > 0 Then
                        Throw New Exception("توجه این کد نوسازی قبلا ثبت شده است شما مجاز به ثبت مجدد آن نمی باشید درصورت تمایل می تواند اطلاعات ثبت شده این کدنوسازی را حذف نموده و اقدام به ثبت مجدد نمایید")
                    End If
                End If

                ' Inserts for a gas branch (type above 0) need an address and a latitude. A
                ' Nothing address becomes "" and then fails the blank check like an empty one.
                If PropertyObject.MW_GasReportBranchType IsNot Nothing Then
                    If PropertyObject.MW_GasReportBranchType > 0 Then
                        If PropertyObject.AddressProject Is Nothing Then
                            PropertyObject.AddressProject = ""
                        End If
                        If String.IsNullOrWhiteSpace(PropertyObject.AddressProject) Then
                            Throw New Exception("توجه لطفا آدرس رامشخص فرمایید")
                        End If
                        If String.IsNullOrWhiteSpace(PropertyObject.Extra_Lat) Then

                            Throw New Exception("توجه لطفا موقعیت را بروی نقشه مشخص فرمایید")
                        End If

                        If PropertyObject.OwnerRegisterInfo = 0 Then


                        End If

                    End If
                End If
                PropertyObject.CandidateCount = 0
                ' Links the new project to an existing ProjectNIDs row with the same NID. When
                ' there is no match, ProjectNID is left as it is.
                If Not String.IsNullOrWhiteSpace(PropertyObject.NID) Then
                    Dim idNID = (From x In Db.ProjectNIDs
                                 Where x.NID = PropertyObject.NID Select x.ID).FirstOrDefault
                    If idNID > 0 Then
                        PropertyObject.ProjectNID = idNID
                    End If
                End If
                ' Every insert starts as owner type 1, whatever the caller sent. The IsApp block
                ' after the save may change it to 2.
                PropertyObject.MW_ProjectOwnerType = 1


                ' Extra_StructureType is a comma list. For example "3,,5" adds two rows with 3 and
                ' 5 and skips the empty part. A non-numeric part makes Convert.ToInt32 throw
                ' before anything is saved, and a Nothing list makes Split throw.
                Dim StructureTypes As String = PropertyObject.Extra_StructureType
                For Each x As String In StructureTypes.Split(",")
                    If String.IsNullOrWhiteSpace(x) Then
                        Continue For
                    End If
                    Dim str As New OwnerStructureType
                    str.BI_StructureType = Convert.ToInt32(x)
                    str.CreatedDate = GeneralObject.Today()
                    str.Creator = UserTableID
                    ' Adding the rows to the navigation collection lets them be inserted together
                    ' with the project, so they take its new ID without setting OwnerProject.
                    PropertyObject.OwnerStructureTypes.Add(str)
                Next
            End If

            If Action = ObjectControl.Update Then
            End If
            ' Everything after this point uses PropertyObject.ID in where clauses, so it depends
            ' on the base save having stored the row.
            MyBase.Save(Action)
            If Action = ObjectControl.Insert Then

                If PropertyObject.MW_GasReportBranchType > 0 Then
                    If PropertyObject.MW_GasReportBranchType = 2 Then

                        If String.IsNullOrWhiteSpace(PropertyObject.RefNo) Then
                            Dim Myquery As String = "Update OwnerProject Set RefNo='" & PropertyObject.RefNo & "' " &
                                                    " where Id=" & PropertyObject.ID

                            GeneralRule.Exec(Myquery)
                        End If
                    End If
                End If


            End If


            If Action = ObjectControl.Update Then
                ' On update, a non-blank Extra_NationalCode is copied onto the linked
                ' OwnerRegisterInfo of the reloaded row, and the modify date and user are stamped
                ' in the same submit.
                If Not String.IsNullOrWhiteSpace(PropertyObject.Extra_NationalCode) Then


                    Dim Item = (From x In Db.OwnerProjects
                                Where x.ID = PropertyObject.ID).FirstOrDefault


                    With Item.OwnerRegisterInfo1
                        .NationalCode = PropertyObject.Extra_NationalCode

                    End With


                    Item.ModifiedDate = GeneralObject.Today()
                    Item.Modifier = UserTableID

                    Db.SubmitChanges()
                End If

            End If

            If Action = ObjectControl.Insert Then

                If PropertyObject.MW_GasReportBranchType > 0 Then
                    ' The location is written with raw SQL as geography::Point(lat, lng, 4326).
                    ' For example, "35.7" and "51.4" produce geography::Point(35.7,51.4,4326).
                    ' Invariant culture keeps "." as the decimal separator, and "R" keeps full
                    ' precision. If either value fails to parse, the update is skipped without an
                    ' error.
                    If Not String.IsNullOrWhiteSpace(PropertyObject.Extra_Lat) And Not String.IsNullOrWhiteSpace(PropertyObject.Extra_Lng) Then
                        Dim latValue As Double
                        Dim lngValue As Double
                        If Double.TryParse(PropertyObject.Extra_Lat, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, latValue) AndAlso
                           Double.TryParse(PropertyObject.Extra_Lng, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, lngValue) Then
                            Dim Myquery As String = "Update OwnerProject Set Location=geography::Point(" & latValue.ToString("R", System.Globalization.CultureInfo.InvariantCulture) & "," & lngValue.ToString("R", System.Globalization.CultureInfo.InvariantCulture) & ",4326) " &
                                                    " where Id=" & PropertyObject.ID

                            GeneralRule.Exec(Myquery)
                        End If
                    End If
                End If


            End If


            ' IsApp ends up true only on inserts whose branch type is 0 or Nothing. A Nothing
            ' branch type makes the comparison Nothing, which the next check replaces with True.
            ' An insert with type 2, or any update, gives False.
            Dim IsApp As Boolean? = (PropertyObject.MW_GasReportBranchType = 0)
            If PropertyObject.MW_GasReportBranchType Is Nothing Then
                IsApp = True
            End If
            If Action <> ObjectControl.Insert Then
                IsApp = False
            End If
            If IsApp Then

                Dim ownerRegisterInfo As New OwnerRegisterInfoLayer(1, UserTableID)
                ownerRegisterInfo.PropertyObject.ID = PropertyObject.OwnerRegisterInfo
                ' Records the fixed sanad for this project against the register info linked to it.
                ownerRegisterInfo.SaveFixSanad(PropertyObject.ID)
                ' Only the first OwnerSettings row is read. If there is none, or its FixPayValue
                ' is Nothing, the project becomes type 2 with a placeholder ConfirmPayDateTime.
                Dim StrSetting As OwnerSetting = (From x In Db.OwnerSettings).FirstOrDefault()
                Dim GetValStrSetting As Boolean = False

                If StrSetting IsNot Nothing Then
                    If StrSetting.FixPayValue Is Nothing Then
                        GetValStrSetting = True
                    End If

                Else
                    GetValStrSetting = True
                End If
                If GetValStrSetting Then

                    Dim Item As OwnerProject = (From x In Db.OwnerProjects
                                                Where
                                                                x.ID = PropertyObject.ID).FirstOrDefault


                    Item.MW_ProjectOwnerType = 2
                    Item.OwnerRegisterInfo1.ConfirmPayDateTime = "0000/00/00 00:00"
                    Dim DraftSetting = (From x In Db.OwnerProjectDraftSettings
                                        Where x.MW_ActionOwnerProjectDraftSetting = 1).Count

                    ' When any draft setting has action 1, the project goes back to type 1,
                    ' overriding the type 2 set just above.
                    If DraftSetting > 0 Then
                        Item.MW_ProjectOwnerType = 1
                    End If
                    Item.EditDateTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                    Db.SubmitChanges()


                End If

            End If

            If PropertyObject.MW_GasReportBranchType > 0 Then
                If PropertyObject.MW_GasReportBranchType > 0 Then
                    If Action = ObjectControl.Insert Then

                        If String.IsNullOrWhiteSpace(PropertyObject.Extra_IsFromAgent) Then

                            Dim ownerRegisterInfo As New OwnerRegisterInfoLayer(1, UserTableID)
                            ownerRegisterInfo.PropertyObject.ID = PropertyObject.OwnerRegisterInfo
                            Me.FixMemberCoreActivitySanad = ownerRegisterInfo.SaveFixSanadGas(PropertyObject.ID)

                        End If
                    End If
                End If
            End If


            ' An update with a structure list replaces all existing rows for the project. The
            ' deletes and inserts are queued, and one SubmitChanges writes them together. Here
            ' OwnerProject is set explicitly because the rows are not attached to a loaded parent.
            If Action = ObjectControl.Update And Not String.IsNullOrWhiteSpace(PropertyObject.Extra_StructureType) Then


                Db.OwnerStructureTypes.DeleteAllOnSubmit(
                  (From z In Db.OwnerStructureTypes
                               Where
                    z.OwnerProject = PropertyObject.ID).ToList)


                Dim StructureTypes As String = PropertyObject.Extra_StructureType
                For Each x As String In StructureTypes.Split(",")
                    If String.IsNullOrWhiteSpace(x) Then
                        Continue For
                    End If
                    Dim str As New OwnerStructureType
                    str.BI_StructureType = Convert.ToInt32(x)
                    str.CreatedDate = GeneralObject.Today()
                    str.Creator = UserTableID
                    str.OwnerProject = PropertyObject.ID

                    Db.OwnerStructureTypes.InsertOnSubmit(str)

                Next
                Db.SubmitChanges()
                If PropertyObject.ID > 0 Then


                    Dim Item As OwnerProject

                    Item = (From x In Db.OwnerProjects
                            Where
                                       x.ID = PropertyObject.ID).FirstOrDefault


                    ' After the replacement, a project of type 7 saved under user ID 9999 moves to
                    ' type 2 and gets a new edit time.
                    If Item.MW_ProjectOwnerType = 7 AndAlso UserTableID = 9999 Then
                        Item.MW_ProjectOwnerType = 2
                        Item.EditDateTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                        Db.SubmitChanges()


                    End If

                End If

            End If

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Builds register info for a project from its linked ProjectNID row: the owner's full name
    ''' goes to LastName, plus the national code and mobile, and BI_City comes from the project. If
    ''' a registered mobile already has register info, that existing row is returned instead.
    ''' Callers tell a new object from a stored one by an ID of 0.
    ''' </summary>
    Private Function GetOwnerRegisterInfo(pOwnerProject As OwnerProject) As OwnerRegisterInfo
        Try

            Dim registerInfo As New OwnerRegisterInfo

            Dim nid As String = (From x In Db.ProjectNIDs
                                Where x.ID = pOwnerProject.ProjectNID Select x.OwnerFullName).FirstOrDefault

            Dim minRand As Integer = 1000
            Dim maxRand As Integer = 9999
            Dim ran As New System.Security.Cryptography.RNGCryptoServiceProvider()

            registerInfo.FirstName = ""
            registerInfo.LastName = nid
            registerInfo.NationalCode = (From x In Db.ProjectNIDs
                                         Where x.ID = pOwnerProject.ProjectNID Select x.NationalCode).FirstOrDefault
            registerInfo.PhoneNumber = pOwnerProject.PhoneProject
            registerInfo.Mobile = (From x In Db.ProjectNIDs
                                   Where x.ID = pOwnerProject.ProjectNID Select x.MobileProject).FirstOrDefault

            ' With no mobile on the ProjectNID row, the project phone is used when it starts with
            ' "09".
            If String.IsNullOrWhiteSpace(registerInfo.Mobile) Then
                If registerInfo.PhoneNumber IsNot Nothing AndAlso registerInfo.PhoneNumber.ToString.StartsWith("09") Then
                    registerInfo.Mobile = registerInfo.PhoneNumber
                End If
            End If
            registerInfo.CreatedDate = GeneralObject.Today
            registerInfo.Creator = UserTableID
            registerInfo.BI_City = pOwnerProject.BI_City

            Dim RegisterMobileID = (From x In Db.RegisterMobiles
                                    Where x.Mobile = registerInfo.Mobile Select x.ID).FirstOrDefault

            ' A RegisterMobileID of 0 means the mobile has not been registered, so a new
            ' RegisterMobile is created together with an activation code.
            If RegisterMobileID = 0 Then
                registerInfo.RegisterMobile1 = New DataAccessLayer.RegisterMobile()
                registerInfo.RegisterMobile1.RegisterDateTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                registerInfo.RegisterMobile1.Mobile = registerInfo.Mobile

                Dim randomBytes(3) As Byte
                ran.GetBytes(randomBytes)
                ' The code is 1000 plus a random UInt32 mod 8999, which gives 1000 to 9998. For
                ' example, 20000 mod 8999 = 2002, which gives "3002".
                registerInfo.RegisterMobile1.ActiveCode = (minRand + CInt(BitConverter.ToUInt32(randomBytes, 0) Mod CUInt(maxRand - minRand))).ToString()

            Else
                Dim result = (From x In Db.OwnerRegisterInfos
                              Where
                                  x.RegisterMobile = RegisterMobileID).FirstOrDefault

                If result IsNot Nothing Then
                    Return result
                Else
                    ' The mobile is registered but has no register info yet, so the new info
                    ' refers to that RegisterMobile by ID.
                    registerInfo.RegisterMobile = RegisterMobileID
                End If
            End If


            Return registerInfo
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' If a project is already linked to this ProjectNID, it is returned, after register info is
    ''' attached when that is missing. Otherwise a type 4 project is created from the ProjectNID
    ''' row. If no ProjectNID row matches either, reading projectNidItem throws.
    ''' </summary>
    Public Function SaveOwnerProjectFromProjectNIDObject(ByVal pProjectNId As Decimal) As OwnerProject
        Try
            Dim projectNidItem = (From x In Db.ProjectNIDs
                                  Where
                                      x.ID = pProjectNId).FirstOrDefault
            Dim ownerProjectItem = (From x In Db.OwnerProjects
                                    Where
                                    x.ProjectNID = pProjectNId).FirstOrDefault
            If ownerProjectItem IsNot Nothing Then
                If ownerProjectItem.OwnerRegisterInfo Is Nothing Then
                    ownerProjectItem.OwnerRegisterInfo1 = GetOwnerRegisterInfo(ownerProjectItem)
                    Db.SubmitChanges()
                End If
                Return ownerProjectItem
            End If
            ownerProjectItem = New OwnerProject
            Dim c As New Common
            ' The general copy runs first, and the explicit assignments below then fix the key
            ' fields no matter what it copied.
            c.CopyObjectForUpdateNotZeroValue(projectNidItem, ownerProjectItem)

            With ownerProjectItem
                .BI_City = projectNidItem.BI_City
                .BI_EsRegion = projectNidItem.BI_EsRegion
                .NID = projectNidItem.NID
                .PhoneProject = projectNidItem.PhoneProject
                .MainMetraj = projectNidItem.MainMetraj
                .CountFloor = projectNidItem.CountFloor
                .AddressProject = projectNidItem.AddressProject
                .MW_ProjectOwnerType = 4
                .ProjectNID = projectNidItem.ID
                .CreatedDate = GeneralObject.Today
                .Creator = UserTableID
                .RefNo = projectNidItem.RefNo
                .StructureType = projectNidItem.StructureType
                .AdminUserComment = "درج سابقه توسط سیستم جهت بهربرداری در مارتابل مالک"

                .Description = projectNidItem.OwnerFullName
                ' This has to come after the fields above are set, because GetOwnerRegisterInfo
                ' reads ProjectNID, PhoneProject and BI_City from this object.
                Dim registerInfo = GetOwnerRegisterInfo(ownerProjectItem)
                ' An ID of 0 is a new object, attached so it is inserted with the project. Any
                ' other ID refers to a stored row by its key.
                If registerInfo.ID = 0 Then
                    .OwnerRegisterInfo1 = registerInfo

                Else
                    .OwnerRegisterInfo = registerInfo.ID
                End If
            End With
            Db.OwnerProjects.InsertOnSubmit(ownerProjectItem)
            ' The project is submitted first so that its ID exists before the structure-type rows
            ' below refer to it.
            Db.SubmitChanges()

            ' Copies each structure type from the ProjectNID row, submitting each row on its own.
            For Each itm In projectNidItem.ProjectStructureTypes.ToList()
                Dim structureTypeItem As New OwnerStructureType
                structureTypeItem.OwnerProject = ownerProjectItem.ID
                structureTypeItem.BI_StructureType = itm.BI_StructureType

                structureTypeItem.CreatedDate = GeneralObject.Today
                structureTypeItem.Creator = UserTableID

                Db.OwnerStructureTypes.InsertOnSubmit(structureTypeItem)
                Db.SubmitChanges()
            Next
            ' A ProjectNID row with no structure types still gets one default row with
            ' BI_StructureType 1.
            If projectNidItem.ProjectStructureTypes.ToList.Count = 0 Then
                Dim structureTypeItem As New OwnerStructureType
                structureTypeItem.OwnerProject = ownerProjectItem.ID
                structureTypeItem.BI_StructureType = 1
                structureTypeItem.CreatedDate = GeneralObject.Today
                structureTypeItem.Creator = UserTableID
                Db.OwnerStructureTypes.InsertOnSubmit(structureTypeItem)
                Db.SubmitChanges()


            End If
            Return ownerProjectItem
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Every constructor passes the table name "OwnerProject" to the base. This one uses user ID 0.
    ''' </summary>
    Sub New()
        MyBase.New(0, "OwnerProject")

    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "OwnerProject")

    End Sub
    ''' <summary>
    ''' Passes i through as the base's first argument, with the user ID last.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "OwnerProject", PUserID)

    End Sub
#Region "IDisposable Support"
    ''' <summary>
    ''' Set on the first Dispose. Since disposing releases nothing here, later calls change nothing.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Tells the GC to skip finalization for this already disposed object.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
