Option Compare Text

Imports DataAccessLayer

<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1307:SpecifyStringComparison", MessageId:="System.String.Replace(System.String,System.String)")> _
Public Class OwnerSanadLayer : Inherits ObjectLayer(Of DataAccessLayer.OwnerSanad) : Implements IDisposable
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ''' <summary>
    ''' آیا مهندسی در پروژه به عنوان مالک مشخص شده است که هیچ سندی از طرف او پرداخت نشده است
    ''' </summary>
    Public Function CheckIsExistNotPaidOwnerSanad(pProjectNID As Decimal, pKind As MW_ESISanadSplitTypeValue) As String
        Try
            ' Cheap early exit: if the project has no unconfirmed, valid voucher with a positive
            ' value, no split needs checking.
            If (From x In Db.OwnerSanads Where x.ConfirmDateAndTime Is Nothing And x.ProjectNID = pProjectNID And x.SavadValue > 0 And
                       x.MW_Validation = MW_ValidationValue.Active).Count = 0 Then Return ""
            For Each itm In (From x In Db.ESISanadSettingSplits Where x.MW_ESISanadSplitType = pKind).ToList
                If (From x In Db.OwnerSanads Where x.ESISanadSettingSplit = itm.ID And x.ConfirmDateAndTime Is Nothing And x.ProjectNID = pProjectNID And
                           x.SavadValue > 0 And x.MW_Validation = MW_ValidationValue.Active).Count > 0 Then
                    ' Side effect: PropertyObject is replaced by a new object carrying only the
                    ' found voucher's ID, so callers can read which voucher blocks.
                    PropertyObject = New OwnerSanad
                    PropertyObject.ID = (From x In Db.OwnerSanads Where x.ESISanadSettingSplit = itm.ID And x.ConfirmDateAndTime Is Nothing And x.ProjectNID = pProjectNID And
                           x.SavadValue > 0 And x.MW_Validation = MW_ValidationValue.Active Select x.ID).FirstOrDefault
                    Dim Title As String = (From x In Db.OwnerSanads Where x.ID = PropertyObject.ID Select x.ESISanadSettingSplit1.ESISanadSetting1.MW_TariffGroupProjectType1.Description).FirstOrDefault
                    ' A non-empty message means a pending voucher exists for the first matching
                    ' split; an empty string means none.
                    Return "سند مالک به مهندس/آزمایشگاه پرداخت نشده است " & Title
                End If
            Next
            Return ""
        Catch ex As Exception
            Throw
        End Try
    End Function


    Public Overrides Sub Save(Action As DataAccessLayer.ObjectControl)
        Try
            If Action = DataAccessLayer.ObjectControl.Update Then
                If PropertyObject.MW_Validation = MW_ValidationValue.NoneActive Then
                    Me.PropertyObject.UnValidDateTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                    ' If the user is not found, the name is Nothing and the comment starts with a
                    ' bare space.
                    Me.PropertyObject.UnValidComment = (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault & " " & PropertyObject.UnValidComment
                End If
                If Not String.IsNullOrWhiteSpace(PropertyObject.FishNO) Then
                    ' FishNO must be numeric or CDbl throws and the save is aborted. A non-zero
                    ' receipt on a voucher not yet confirmed sets ConfirmDateAndTime, which removes
                    ' the voucher from CheckIsExistNotPaidOwnerSanad results; a confirmed voucher
                    ' keeps its confirming user and time.
                    If CDbl(PropertyObject.FishNO) <> "0" AndAlso (From x In Db.OwnerSanads Where x.ID = PropertyObject.ID Select x.ConfirmDateAndTime).FirstOrDefault Is Nothing Then
                        PropertyObject.ConfirmUserFullName = (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault
                        PropertyObject.ConfirmDateAndTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                        PropertyObject.ConfirmIP = ""
                    End If
                End If
            End If
            If Action = DataAccessLayer.ObjectControl.DeActive Then
                ' Reloads the stored record, so deactivation changes only the validation fields; of
                ' the passed object's values only the comment typed on it is saved.
                Dim TypedComment As String = PropertyObject.UnValidComment
                Me.PropertyObject = ReturnOne(PropertyObject.ID)
                Me.PropertyObject.MW_Validation = MW_ValidationValue.NoneActive
                Me.PropertyObject.UnValidDateTime = GeneralObject.Today() & " " & GeneralObject.GetSimpleTimeNow()
                Me.PropertyObject.UnValidComment = (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault & " " & TypedComment
                ' Saved as an edit so the base class updates the existing row.
                Action = DataAccessLayer.ObjectControl.Update
            End If
            MyBase.Save(Action)
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Raises the owner's vouchers for a contract activity on PropertyObject.ProjectNID: the
    ''' contract's ESIValue (or pSanadValue when above 0) split by the valid ESISanadSettingSplits of
    ''' the contract form's template, or one voucher for the whole value when none applies.
    ''' </summary>
    Public Sub GenerateSanadForActivity(ByVal pMemberCoreActivityID As Decimal, ByVal pNotSubmit As Boolean, ByVal pDb As DataModelDataContext,
                                        ByVal pSanadValue As Long, ByVal pProjectNIDContract As Decimal)
        Try
            If pDb IsNot Nothing Then Db = pDb
            Dim Activity = (From x In Db.MemberCoreActivities Where x.ID = pMemberCoreActivityID).FirstOrDefault
            Dim Contract = (From x In Db.ProjectNIDContracts Where x.ID = pProjectNIDContract).FirstOrDefault
            Dim Value As Long = pSanadValue
            If Value <= 0 Then Value = If(Contract.ESIValue, 0)
            Dim Template As Decimal? = (From x In Db.MemberCoreForms Where x.ID = Contract.MemberCoreForm Select x.BaseFormTemplate).FirstOrDefault
            Dim Splits = (From x In Db.ESISanadSettingSplits Where x.ESISanadSetting1.MW_Validation = MW_ValidationValue.Active And x.BaseFormTemplate = Template).ToList
            If Splits.Count = 0 Then Splits.Add(Nothing)
            For Each SplitItem In Splits
                Dim Sanad As New OwnerSanad
                With Sanad
                    .ProjectNID = PropertyObject.ProjectNID
                    .ProjectNIDCopy = Contract.ProjectNIDCopy
                    .MemberCore = Activity.MemberCore
                    .MW_MemberTask = Activity.MW_MemberTask
                    .MW_MemberCourse = Activity.MW_MemberCourse
                    .MemberCoreActivityID = pMemberCoreActivityID
                    .SavadValue = Value
                    If SplitItem IsNot Nothing Then
                        .ESISanadSettingSplit = SplitItem.ID
                        .Description = SplitItem.Description
                        .SavadValue = Convert.ToInt64(Value * If(SplitItem.PercentSplit, 100) / 100)
                    End If
                    .MW_Validation = MW_ValidationValue.Active
                    .SanadDate = GeneralObject.Today()
                    .SanadTime = GeneralObject.GetSimpleTimeNow()
                End With
                Db.OwnerSanads.InsertOnSubmit(Sanad)
            Next
            If Not pNotSubmit Then Db.SubmitChanges()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub New()
        MyBase.New(0, "OwnerSanad")
    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "OwnerSanad")
    End Sub


    Public Sub New(i As Int32, ByVal PUserID As Integer)
        MyBase.New(i, "OwnerSanad", PUserID)
    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
