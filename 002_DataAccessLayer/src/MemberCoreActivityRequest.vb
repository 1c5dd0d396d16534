' Maps one row of the dbo.MemberCoreActivityRequest table to a LINQ to SQL entity holding a
' request's keys, amounts, text-stored dates and payment references, and links it to fifteen
' parent references and twelve child collections. Every mapped setter follows one order: skip if
' the value is unchanged, raise PropertyChanging through SendPropertyChanging, write the private
' field, then raise PropertyChanged with the property name. Each foreign key is held twice, as a
' scalar column field and as an EntityRef, and the two are kept in step: the navigation setters
' write the scalar field, while the scalar setters refuse to change once the EntityRef holds an
' entity. Child collections are EntitySets whose attach and detach handlers point each child's
' back-reference at this request. The DataContext reads and writes the private fields named in
' each Storage setting.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq
''' <summary>
''' Table maps this class to dbo.MemberCoreActivityRequest. Only members carrying a Column or
''' Association attribute take part in queries, inserts and updates, so anything without one, such
''' as the Extra_ properties at the end, lives only in memory. The two interfaces let a DataContext
''' watch each instance: PropertyChanging tells it an entity is about to be modified, so it can keep
''' original values for just those rows, and PropertyChanged reports which member was written.
''' </summary>
<Table(Name:="dbo.MemberCoreActivityRequest")>
Public Class MemberCoreActivityRequest
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single Shared PropertyChangingEventArgs with an empty property name is reused by every
    ''' instance and every setter, so no new object is created per write. The cost is that
    ''' PropertyChanging listeners cannot learn which member is about to change, only that this
    ''' entity is; they must wait for PropertyChanged, which does carry the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Holds the primary key. On a new object it is 0 unless set, and after the row is inserted the
    ''' identity value from the database replaces it, so code that needs the key of a fresh request
    ''' must read it after SubmitChanges.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Scalar foreign-key fields like this one hold the raw column value and are paired with an
    ''' EntityRef field further down, here _MemberCoreActivitySanad1. The property setters keep each
    ''' pair consistent: writing the navigation property updates this field, and writing the scalar
    ''' property is refused once the EntityRef holds an entity.
    ''' </summary>
    Private _MemberCoreActivitySanad As System.Nullable(Of Decimal)

    Private _OwnerRegisterInfo As System.Nullable(Of Decimal)

    Private _ProjectNIDCopy As System.Nullable(Of Decimal)

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _RefNO As String

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _TaskTemplateHistory As System.Nullable(Of Decimal)

    ''' <summary>
    ''' SmallInt-backed fields are held as Nullable(Of Short), so no value outside -32,768 to 32,767
    ''' can be stored; the same limit applies to every MW_ field in this class.
    ''' </summary>
    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MW_MemberTask As System.Nullable(Of Short)

    ''' <summary>
    ''' Many timestamps here, such as this one, the Date* fields, CreatedDate and ModifiedDate, are
    ''' kept as text rather than as DateTime, so comparing or sorting them is purely textual,
    ''' character by character, with no parsing. _EngRequestDateTime is the only DateTime field.
    ''' </summary>
    Private _RequestDateTime As String

    Private _RequestUserFullName As String

    Private _ConfirmMemberDateTime As String

    Private _MemberComment As String

    ''' <summary>
    ''' Unlike the MW_ fields that have EntityRef partners, this one and
    ''' _MW_MemberCoreConfirmToPayType have no association, so their setters never throw
    ''' ForeignKeyReferenceAlreadyHasValueException and nothing ties the number to a loaded object.
    ''' </summary>
    Private _MW_MemberCoreType As System.Nullable(Of Short)

    Private _MW_ActivityRequestStatuseType As System.Nullable(Of Short)

    ''' <summary>
    ''' Integer-typed key, unlike most keys here, which are Decimal; the BI_TariffGroupProject1
    ''' navigation setter writes the parent's ID into it directly.
    ''' </summary>
    Private _BI_TariffGroupProject As System.Nullable(Of Integer)

    ''' <summary>
    ''' Int column, so amounts are limited to -2,147,483,648 through 2,147,483,647, whereas
    ''' _TotalPayValue and the other BigInt amounts use Long.
    ''' </summary>
    Private _PayValue As System.Nullable(Of Integer)

    ''' <summary>
    ''' Float columns map to Double; _MetrajProject, _ScoreCandidateWinner and _BeforeMetraj are the
    ''' three Double fields.
    ''' </summary>
    Private _MetrajProject As System.Nullable(Of Double)

    Private _FloorCount As System.Nullable(Of Integer)

    Private _TotalPayValue As System.Nullable(Of Long)

    Private _MemberCoreValue As System.Nullable(Of Long)

    Private _ESIValue As System.Nullable(Of Long)

    Private _AccountNumber As String

    Private _RefPayActivity As String

    Private _RefPayMemberCore As String

    Private _DatePayMemberCore As String

    Private _UserPayMemberCore As String

    Private _DateConfirmFishOwner As String

    Private _UserConfirmFishOwner As String

    Private _DateConfirmMemberCoreValue As String

    Private _UserConfirmMemberCoreValue As String

    Private _RejectConfirmFishOwner As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _CommentFishOwner As String

    Private _SuppValue As System.Nullable(Of Long)

    Private _RefPayMemberCoreSecond As String

    Private _DatePayMemberCoreSecond As String

    Private _UserPayMemberCoreSecond As String

    Private _RefPaySupp As String

    Private _DatePaySupp As String

    Private _UserPaySupp As String

    Private _RefPaySuppSecond As String

    Private _DatePaySuppSecond As String

    Private _UserPaySuppSecond As String

    ''' <summary>
    ''' The paid member-core amounts are Long (BigInt), while _PaidSuppValue and
    ''' _PaidSuppValueSecond below are Integer (Int) even though _SuppValue is Long, so a supp
    ''' amount must be converted down before it can be stored there.
    ''' </summary>
    Private _PaidMemberCoreValue As System.Nullable(Of Long)

    Private _PaidMemberCoreValueSecond As System.Nullable(Of Long)

    Private _PaidSuppValue As System.Nullable(Of Integer)

    Private _PaidSuppValueSecond As System.Nullable(Of Integer)

    Private _SysError As String

    Private _DateConfirmMemberCoreValueSecond As String

    Private _UserConfirmMemberCoreValueSecond As String

    ''' <summary>
    ''' Database-computed value; see the MemberCoreValueOne property. Besides _ID, this field and
    ''' _MemberCoreValueTwo are the only ones marked as generated by the database.
    ''' </summary>
    Private _MemberCoreValueOne As System.Nullable(Of Decimal)

    Private _MemberCoreValueTwo As System.Nullable(Of Decimal)

    Private _NationalCode As String

    Private _EngRequestDateTime As System.Nullable(Of Date)

    ''' <summary>
    ''' Plain Decimal column with no EntityRef, so nothing in this class resolves it to another
    ''' request or checks it; it is compared and stored like any number.
    ''' </summary>
    Private _ParentID As System.Nullable(Of Decimal)

    Private _MemberCoreSupp As System.Nullable(Of Decimal)

    Private _SuppFullName As String

    Private _MW_MemberCoreConfirmToPayType As System.Nullable(Of Short)

    Private _MemberCoreValueToPay As System.Nullable(Of Long)

    Private _PaidBeforeMemberCore As System.Nullable(Of Long)

    Private _NotPayComment As String

    Private _MW_MemberCoreActivityRequestType As System.Nullable(Of Short)

    Private _Result As String

    Private _ContractNo As System.Nullable(Of Decimal)

    Private _ScoreCandidateWinner As System.Nullable(Of Double)

    Private _ESIValueExtra As System.Nullable(Of Long)

    Private _BeforeMetraj As System.Nullable(Of Double)

    Private _BeforeTariffValue As System.Nullable(Of Integer)

    Private _MW_BaseGroupProjectTypeForPay As System.Nullable(Of Short)

    Private _BI_RuleMultiMemberForNID As System.Nullable(Of Decimal)

    Private _ESIValueFromSupp As System.Nullable(Of Long)

    Private _InsuranceValue As System.Nullable(Of Long)

    Private _OwnerProjectDraft As System.Nullable(Of Decimal)

    ''' <summary>
    ''' One EntitySet per child table whose MemberCoreActivityRequest column stores this row's ID.
    ''' Each set is created in the constructor with attach and detach callbacks, so adding or
    ''' removing an item keeps the child's back-reference in step; unless loaded eagerly, a set on a
    ''' tracked entity is filled when first enumerated.
    ''' </summary>
    Private _MemberCoreActivityEditRequests As EntitySet(Of MemberCoreActivityEditRequest)

    Private _MemberCoreActivityResponses As EntitySet(Of MemberCoreActivityResponse)

    Private _MemberCoreActivityRequestSanads As EntitySet(Of MemberCoreActivityRequestSanad)

    Private _MemberCoreActivityRequestProjectNIDExceptions As EntitySet(Of MemberCoreActivityRequestProjectNIDException)

    Private _ControllerMemberCoreActivityRequestConfirmToPays As EntitySet(Of ControllerMemberCoreActivityRequestConfirmToPay)

    Private _ControllerMemberCoreActivityRequestToPays As EntitySet(Of ControllerMemberCoreActivityRequestToPay)

    Private _ControllerMemberCoreActivityRequestTotalListToPays As EntitySet(Of ControllerMemberCoreActivityRequestTotalListToPay)

    Private _ForcedMemberCoreActivityLists As EntitySet(Of ForcedMemberCoreActivityList)

    Private _PlanMemberCoreActivityRequestTotalListToPays As EntitySet(Of PlanMemberCoreActivityRequestTotalListToPay)

    Private _MemberCoreActivityCandidates As EntitySet(Of MemberCoreActivityCandidate)

    Private _MemberCoreActivityRequestConfirmToPays As EntitySet(Of MemberCoreActivityRequestConfirmToPay)

    Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)

    ''' <summary>
    ''' EntityRef fields hold the parent objects behind the scalar foreign keys above.
    ''' HasLoadedOrAssignedValue on each is what the scalar setters test: it turns True once the
    ''' parent has been loaded or assigned through the navigation property.
    ''' </summary>
    Private _BI_RuleMultiMemberForNID1 As EntityRef(Of BI_RuleMultiMemberForNID)

    Private _BI_TariffGroupProject1 As EntityRef(Of BI_TariffGroupProject)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Second reference into MemberCore, keyed by _MemberCoreSupp rather than _MemberCore.
    ''' _MemberCore1 and _MemberCore2 are two separate associations to the same table, and each
    ''' registers this request in a different collection of the parent.
    ''' </summary>
    Private _MemberCore2 As EntityRef(Of MemberCore)

    Private _MemberCoreActivitySanad1 As EntityRef(Of MemberCoreActivitySanad)

    Private _MW_ActivityRequestStatuseType1 As EntityRef(Of MW_ActivityRequestStatuseType)

    ''' <summary>
    ''' Navigation field for the pay-side base group project type. It carries no trailing 1 and its
    ''' scalar partner is _MW_BaseGroupProjectTypeForPay, so the pair cannot be found by matching
    ''' names.
    ''' </summary>
    Private _MW_BaseGroupProjectType As EntityRef(Of MW_BaseGroupProjectType)

    Private _MW_MemberCoreActivityRequestType1 As EntityRef(Of MW_MemberCoreActivityRequestType)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _OwnerProjectDraft1 As EntityRef(Of OwnerProjectDraft)

    Private _OwnerRegisterInfo1 As EntityRef(Of OwnerRegisterInfo)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

    Private _TaskTemplateHistory1 As EntityRef(Of TaskTemplateHistory)

    ''' <summary>
    ''' Creates every EntitySet and EntityRef before anything else can touch the object. All
    ''' property getters and setters dereference these fields without a Nothing check, and LINQ to
    ''' SQL uses this parameterless constructor when materializing rows, so a new relationship field
    ''' must be initialized here or the first access to it throws NullReferenceException.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' The two AddressOf delegates are what the EntitySet calls on Add and Remove; passing them
        ' here is the only place the set learns how to fix up the child's
        ' MemberCoreActivityRequest1 reference. The same pattern repeats for the eleven sets that
        ' follow.
        Me._MemberCoreActivityEditRequests = New EntitySet(Of MemberCoreActivityEditRequest)(AddressOf Me.attach_MemberCoreActivityEditRequests, AddressOf Me.detach_MemberCoreActivityEditRequests)
        Me._MemberCoreActivityResponses = New EntitySet(Of MemberCoreActivityResponse)(AddressOf Me.attach_MemberCoreActivityResponses, AddressOf Me.detach_MemberCoreActivityResponses)
        Me._MemberCoreActivityRequestSanads = New EntitySet(Of MemberCoreActivityRequestSanad)(AddressOf Me.attach_MemberCoreActivityRequestSanads, AddressOf Me.detach_MemberCoreActivityRequestSanads)
        Me._MemberCoreActivityRequestProjectNIDExceptions = New EntitySet(Of MemberCoreActivityRequestProjectNIDException)(AddressOf Me.attach_MemberCoreActivityRequestProjectNIDExceptions, AddressOf Me.detach_MemberCoreActivityRequestProjectNIDExceptions)
        Me._ControllerMemberCoreActivityRequestConfirmToPays = New EntitySet(Of ControllerMemberCoreActivityRequestConfirmToPay)(AddressOf Me.attach_ControllerMemberCoreActivityRequestConfirmToPays, AddressOf Me.detach_ControllerMemberCoreActivityRequestConfirmToPays)
        Me._ControllerMemberCoreActivityRequestToPays = New EntitySet(Of ControllerMemberCoreActivityRequestToPay)(AddressOf Me.attach_ControllerMemberCoreActivityRequestToPays, AddressOf Me.detach_ControllerMemberCoreActivityRequestToPays)
        Me._ControllerMemberCoreActivityRequestTotalListToPays = New EntitySet(Of ControllerMemberCoreActivityRequestTotalListToPay)(AddressOf Me.attach_ControllerMemberCoreActivityRequestTotalListToPays, AddressOf Me.detach_ControllerMemberCoreActivityRequestTotalListToPays)
        Me._ForcedMemberCoreActivityLists = New EntitySet(Of ForcedMemberCoreActivityList)(AddressOf Me.attach_ForcedMemberCoreActivityLists, AddressOf Me.detach_ForcedMemberCoreActivityLists)
        Me._PlanMemberCoreActivityRequestTotalListToPays = New EntitySet(Of PlanMemberCoreActivityRequestTotalListToPay)(AddressOf Me.attach_PlanMemberCoreActivityRequestTotalListToPays, AddressOf Me.detach_PlanMemberCoreActivityRequestTotalListToPays)
        Me._MemberCoreActivityCandidates = New EntitySet(Of MemberCoreActivityCandidate)(AddressOf Me.attach_MemberCoreActivityCandidates, AddressOf Me.detach_MemberCoreActivityCandidates)
        Me._MemberCoreActivityRequestConfirmToPays = New EntitySet(Of MemberCoreActivityRequestConfirmToPay)(AddressOf Me.attach_MemberCoreActivityRequestConfirmToPays, AddressOf Me.detach_MemberCoreActivityRequestConfirmToPays)
        Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
        ' EntityRefs start empty with no deferred source; until a DataContext supplies one or a
        ' navigation setter assigns a value, HasLoadedOrAssignedValue stays False, so scalar
        ' foreign keys on a new object may be set freely.
        Me._BI_RuleMultiMemberForNID1 = New EntityRef(Of BI_RuleMultiMemberForNID)()
        Me._BI_TariffGroupProject1 = New EntityRef(Of BI_TariffGroupProject)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
        Me._MemberCore2 = New EntityRef(Of MemberCore)()
        Me._MemberCoreActivitySanad1 = New EntityRef(Of MemberCoreActivitySanad)()
        Me._MW_ActivityRequestStatuseType1 = New EntityRef(Of MW_ActivityRequestStatuseType)()
        Me._MW_BaseGroupProjectType = New EntityRef(Of MW_BaseGroupProjectType)()
        Me._MW_MemberCoreActivityRequestType1 = New EntityRef(Of MW_MemberCoreActivityRequestType)()
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
        Me._OwnerProjectDraft1 = New EntityRef(Of OwnerProjectDraft)()
        Me._OwnerRegisterInfo1 = New EntityRef(Of OwnerRegisterInfo)()
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
        Me._ProjectNIDCopy1 = New EntityRef(Of ProjectNIDCopy)()
        Me._TaskTemplateHistory1 = New EntityRef(Of TaskTemplateHistory)()
    End Sub

    ''' <summary>
    ''' ID is an IDENTITY primary key: IsDbGenerated keeps it out of the INSERT, and
    ''' AutoSync.OnInsert copies the database value back into _ID after the insert, so a value
    ''' assigned in code before insertion does not choose the key. It is also the ThisKey of every
    ''' child association below.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            ' Decimal = compares numerically, so 7 and 7.0 count as equal and produce no
            ' notifications; only a different number reaches the change-tracking calls.
            If ((Me._ID = value) = False) Then
                ' PropertyChanging must fire before the field is overwritten: a DataContext
                ' tracking this entity uses it to capture the original state, and raising it after
                ' the write would lose the old value needed for the UPDATE and its concurrency
                ' check.
                SendPropertyChanging()
                Me._ID = value
                ' The string must match the property name exactly; PropertyChanged listeners such
                ' as bindings look members up by it, and a misspelt name fails silently.
                SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Scalar side of the MemberCoreActivitySanad association. It can be set directly only while
    ''' _MemberCoreActivitySanad1 holds no loaded or assigned entity; after that, change the link
    ''' through MemberCoreActivitySanad1, whose setter writes this field itself.
    ''' </summary>
    <Column(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0)")>
    Public Property MemberCoreActivitySanad As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivitySanad
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nullable(Of Decimal).Equals treats two Nothing values as equal and Nothing versus
            ' any number as different, so clearing a key that is already Nothing is a no-op, while
            ' going from 0 to Nothing raises both events.
            If (Me._MemberCoreActivitySanad.Equals(value) = False) Then
                ' Changing the number while the EntityRef already holds an object would leave the
                ' key and the object pointing at different rows, so the setter throws
                ' ForeignKeyReferenceAlreadyHasValueException before raising any event or touching
                ' the field.
                If Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._MemberCoreActivitySanad = value
                SendPropertyChanged("MemberCoreActivitySanad")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Example of the guard: with _OwnerRegisterInfo1 loaded and this key at 12, assigning 12 again
    ''' is skipped by the equality test, while assigning 13 throws; to move to row 13, assign that
    ''' OwnerRegisterInfo object to OwnerRegisterInfo1 instead.
    ''' </summary>
    <Column(Storage:="_OwnerRegisterInfo", DbType:="Decimal(36,0)")>
    Public Property OwnerRegisterInfo As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerRegisterInfo
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._OwnerRegisterInfo.Equals(value) = False) Then
                If Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._OwnerRegisterInfo = value
                SendPropertyChanged("OwnerRegisterInfo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key to a ProjectNIDCopy row, separate from the ProjectNID key below; each has its own
    ''' EntityRef and its own guard, so setting one never affects the other.
    ''' </summary>
    <Column(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>
    Public Property ProjectNIDCopy As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._ProjectNIDCopy.Equals(value) = False) Then
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._ProjectNIDCopy = value
                SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property

    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>
    Public Property ProjectNID As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._ProjectNID.Equals(value) = False) Then
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._ProjectNID = value
                SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' String.Equals(String, String) is ordinal and case-sensitive and accepts Nothing on either
    ''' side, so changing "ab" to "AB" counts as a change and raises both events, while assigning an
    ''' identical string does nothing. The setter does not check the NVarChar(250) length; only the
    ''' column enforces it.
    ''' </summary>
    <Column(Storage:="_RefNO", DbType:="NVarChar(250)")>
    Public Property RefNO As String
        Get
            Return Me._RefNO
        End Get
        Set(value As String)
            If (String.Equals(Me._RefNO, value) = False) Then
                SendPropertyChanging()
                Me._RefNO = value
                SendPropertyChanged("RefNO")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key for the MemberCore1 association; MemberCoreSupp is a second key into the same table with
    ''' its own guard on _MemberCore2, so freezing one never freezes the other.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>
    Public Property MemberCore As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._MemberCore = value
                SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,0) rather than the Decimal(36,0) used by most keys here; the .NET Decimal holds
    ''' both, and the narrower column limits the stored key to 18 digits.
    ''' </summary>
    <Column(Storage:="_TaskTemplateHistory", DbType:="Decimal(18,0)")>
    Public Property TaskTemplateHistory As System.Nullable(Of Decimal)
        Get
            Return Me._TaskTemplateHistory
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._TaskTemplateHistory.Equals(value) = False) Then
                If Me._TaskTemplateHistory1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._TaskTemplateHistory = value
                SendPropertyChanged("TaskTemplateHistory")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt keys are guarded like the Decimal ones; the check compares Nullable(Of Short)
    ''' values, so going from 3 to Nothing is a change and throws if MW_MemberCourse1 is loaded.
    ''' </summary>
    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>
    Public Property MW_MemberCourse As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._MW_MemberCourse = value
                SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>
    Public Property MW_MemberTask As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = False) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._MW_MemberTask = value
                SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Request time kept as free text of up to 250 characters; EngRequestDateTime is a separate
    ''' DateTime column and nothing in this class derives one from the other, so code that updates
    ''' one must update the other itself.
    ''' </summary>
    <Column(Storage:="_RequestDateTime", DbType:="NVarChar(250)")>
    Public Property RequestDateTime As String
        Get
            Return Me._RequestDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._RequestDateTime, value) = False) Then
                SendPropertyChanging()
                Me._RequestDateTime = value
                SendPropertyChanged("RequestDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_RequestUserFullName", DbType:="NVarChar(250)")>
    Public Property RequestUserFullName As String
        Get
            Return Me._RequestUserFullName
        End Get
        Set(value As String)
            If (String.Equals(Me._RequestUserFullName, value) = False) Then
                SendPropertyChanging()
                Me._RequestUserFullName = value
                SendPropertyChanged("RequestUserFullName")
            End If
        End Set
    End Property

    <Column(Storage:="_ConfirmMemberDateTime", DbType:="NVarChar(250)")>
    Public Property ConfirmMemberDateTime As String
        Get
            Return Me._ConfirmMemberDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._ConfirmMemberDateTime, value) = False) Then
                SendPropertyChanging()
                Me._ConfirmMemberDateTime = value
                SendPropertyChanged("ConfirmMemberDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(2500) allows longer comments than most text columns here; the setter itself puts no
    ''' length limit on the value.
    ''' </summary>
    <Column(Storage:="_MemberComment", DbType:="NVarChar(2500)")>
    Public Property MemberComment As String
        Get
            Return Me._MemberComment
        End Get
        Set(value As String)
            If (String.Equals(Me._MemberComment, value) = False) Then
                SendPropertyChanging()
                Me._MemberComment = value
                SendPropertyChanged("MemberComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain SmallInt without an association: any Short passes, with no check that it names an
    ''' existing row.
    ''' </summary>
    <Column(Storage:="_MW_MemberCoreType", DbType:="SmallInt")>
    Public Property MW_MemberCoreType As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreType
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberCoreType.Equals(value) = False) Then
                SendPropertyChanging()
                Me._MW_MemberCoreType = value
                SendPropertyChanged("MW_MemberCoreType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Status key. On an entity whose MW_ActivityRequestStatuseType1 has been loaded or assigned,
    ''' the status must be changed through that navigation property, since this setter then throws.
    ''' </summary>
    <Column(Storage:="_MW_ActivityRequestStatuseType", DbType:="SmallInt")>
    Public Property MW_ActivityRequestStatuseType As System.Nullable(Of Short)
        Get
            Return Me._MW_ActivityRequestStatuseType
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_ActivityRequestStatuseType.Equals(value) = False) Then
                If Me._MW_ActivityRequestStatuseType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._MW_ActivityRequestStatuseType = value
                SendPropertyChanged("MW_ActivityRequestStatuseType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Integer key with the same guard as the Decimal keys; its partner BI_TariffGroupProject1
    ''' writes into _BI_TariffGroupProject directly without going through this setter.
    ''' </summary>
    <Column(Storage:="_BI_TariffGroupProject", DbType:="Int")>
    Public Property BI_TariffGroupProject As System.Nullable(Of Integer)
        Get
            Return Me._BI_TariffGroupProject
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._BI_TariffGroupProject.Equals(value) = False) Then
                If Me._BI_TariffGroupProject1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._BI_TariffGroupProject = value
                SendPropertyChanged("BI_TariffGroupProject")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int column. Arithmetic on it stays in Integer unless widened: with PayValue 300,000,
    ''' PayValue.Value * 10000 is 3,000,000,000, above Int32.MaxValue, and overflows, so convert to
    ''' Long first.
    ''' </summary>
    <Column(Storage:="_PayValue", DbType:="Int")>
    Public Property PayValue As System.Nullable(Of Integer)
        Get
            Return Me._PayValue
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._PayValue.Equals(value) = False) Then
                SendPropertyChanging()
                Me._PayValue = value
                SendPropertyChanged("PayValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Double).Equals uses Double.Equals, which treats NaN as equal to NaN, so writing
    ''' NaN over NaN is skipped, whereas 0.1 + 0.2 is not exactly 0.3 and replacing one with the
    ''' other counts as a change.
    ''' </summary>
    <Column(Storage:="_MetrajProject", DbType:="Float")>
    Public Property MetrajProject As System.Nullable(Of Double)
        Get
            Return Me._MetrajProject
        End Get
        Set(value As System.Nullable(Of Double))
            If (Me._MetrajProject.Equals(value) = False) Then
                SendPropertyChanging()
                Me._MetrajProject = value
                SendPropertyChanged("MetrajProject")
            End If
        End Set
    End Property

    <Column(Storage:="_FloorCount", DbType:="Int")>
    Public Property FloorCount As System.Nullable(Of Integer)
        Get
            Return Me._FloorCount
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._FloorCount.Equals(value) = False) Then
                SendPropertyChanging()
                Me._FloorCount = value
                SendPropertyChanged("FloorCount")
            End If
        End Set
    End Property

    ''' <summary>
    ''' BigInt amounts map to Long, range about ±9.22 × 10^18; TotalPayValue, MemberCoreValue,
    ''' ESIValue, SuppValue and the other Long fields share this range.
    ''' </summary>
    <Column(Storage:="_TotalPayValue", DbType:="BigInt")>
    Public Property TotalPayValue As System.Nullable(Of Long)
        Get
            Return Me._TotalPayValue
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._TotalPayValue.Equals(value) = False) Then
                SendPropertyChanging()
                Me._TotalPayValue = value
                SendPropertyChanged("TotalPayValue")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCoreValue", DbType:="BigInt")>
    Public Property MemberCoreValue As System.Nullable(Of Long)
        Get
            Return Me._MemberCoreValue
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._MemberCoreValue.Equals(value) = False) Then
                SendPropertyChanging()
                Me._MemberCoreValue = value
                SendPropertyChanged("MemberCoreValue")
            End If
        End Set
    End Property

    <Column(Storage:="_ESIValue", DbType:="BigInt")>
    Public Property ESIValue As System.Nullable(Of Long)
        Get
            Return Me._ESIValue
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._ESIValue.Equals(value) = False) Then
                SendPropertyChanging()
                Me._ESIValue = value
                SendPropertyChanged("ESIValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Account number is text, so leading zeros and separators are kept as given, and two numbers
    ''' differing only in formatting compare as different.
    ''' </summary>
    <Column(Storage:="_AccountNumber", DbType:="NVarChar(250)")>
    Public Property AccountNumber As String
        Get
            Return Me._AccountNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._AccountNumber, value) = False) Then
                SendPropertyChanging()
                Me._AccountNumber = value
                SendPropertyChanged("AccountNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' RefPayActivity allows 500 characters, twice the 250 of the other RefPay* columns.
    ''' </summary>
    <Column(Storage:="_RefPayActivity", DbType:="NVarChar(500)")>
    Public Property RefPayActivity As String
        Get
            Return Me._RefPayActivity
        End Get
        Set(value As String)
            If (String.Equals(Me._RefPayActivity, value) = False) Then
                SendPropertyChanging()
                Me._RefPayActivity = value
                SendPropertyChanged("RefPayActivity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' First-payment reference. The *Second columns further down are independent columns, and no
    ''' setter here copies or clears one set when the other changes.
    ''' </summary>
    <Column(Storage:="_RefPayMemberCore", DbType:="NVarChar(250)")>
    Public Property RefPayMemberCore As String
        Get
            Return Me._RefPayMemberCore
        End Get
        Set(value As String)
            If (String.Equals(Me._RefPayMemberCore, value) = False) Then
                SendPropertyChanging()
                Me._RefPayMemberCore = value
                SendPropertyChanged("RefPayMemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_DatePayMemberCore", DbType:="NVarChar(250)")>
    Public Property DatePayMemberCore As String
        Get
            Return Me._DatePayMemberCore
        End Get
        Set(value As String)
            If (String.Equals(Me._DatePayMemberCore, value) = False) Then
                SendPropertyChanging()
                Me._DatePayMemberCore = value
                SendPropertyChanged("DatePayMemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_UserPayMemberCore", DbType:="NVarChar(250)")>
    Public Property UserPayMemberCore As String
        Get
            Return Me._UserPayMemberCore
        End Get
        Set(value As String)
            If (String.Equals(Me._UserPayMemberCore, value) = False) Then
                SendPropertyChanging()
                Me._UserPayMemberCore = value
                SendPropertyChanged("UserPayMemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_DateConfirmFishOwner", DbType:="NVarChar(250)")>
    Public Property DateConfirmFishOwner As String
        Get
            Return Me._DateConfirmFishOwner
        End Get
        Set(value As String)
            If (String.Equals(Me._DateConfirmFishOwner, value) = False) Then
                SendPropertyChanging()
                Me._DateConfirmFishOwner = value
                SendPropertyChanged("DateConfirmFishOwner")
            End If
        End Set
    End Property

    <Column(Storage:="_UserConfirmFishOwner", DbType:="NVarChar(250)")>
    Public Property UserConfirmFishOwner As String
        Get
            Return Me._UserConfirmFishOwner
        End Get
        Set(value As String)
            If (String.Equals(Me._UserConfirmFishOwner, value) = False) Then
                SendPropertyChanging()
                Me._UserConfirmFishOwner = value
                SendPropertyChanged("UserConfirmFishOwner")
            End If
        End Set
    End Property

    <Column(Storage:="_DateConfirmMemberCoreValue", DbType:="NVarChar(250)")>
    Public Property DateConfirmMemberCoreValue As String
        Get
            Return Me._DateConfirmMemberCoreValue
        End Get
        Set(value As String)
            If (String.Equals(Me._DateConfirmMemberCoreValue, value) = False) Then
                SendPropertyChanging()
                Me._DateConfirmMemberCoreValue = value
                SendPropertyChanged("DateConfirmMemberCoreValue")
            End If
        End Set
    End Property

    <Column(Storage:="_UserConfirmMemberCoreValue", DbType:="NVarChar(250)")>
    Public Property UserConfirmMemberCoreValue As String
        Get
            Return Me._UserConfirmMemberCoreValue
        End Get
        Set(value As String)
            If (String.Equals(Me._UserConfirmMemberCoreValue, value) = False) Then
                SendPropertyChanging()
                Me._UserConfirmMemberCoreValue = value
                SendPropertyChanged("UserConfirmMemberCoreValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed length: SQL Server pads shorter values with trailing spaces, so a value
    ''' saved as "no" comes back as "no" followed by eight spaces, and String.Equals then treats it
    ''' as different from what was written; compare trimmed values. Text longer than 10 characters
    ''' does not fit the column.
    ''' </summary>
    <Column(Storage:="_RejectConfirmFishOwner", DbType:="NChar(10)")>
    Public Property RejectConfirmFishOwner As String
        Get
            Return Me._RejectConfirmFishOwner
        End Get
        Set(value As String)
            If (String.Equals(Me._RejectConfirmFishOwner, value) = False) Then
                SendPropertyChanging()
                Me._RejectConfirmFishOwner = value
                SendPropertyChanged("RejectConfirmFishOwner")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Int numbers with no association, so nothing here checks that they
    ''' name a real row, and no code in this class fills them in.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                SendPropertyChanging()
                Me._Modifier = value
                SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same NChar(10) padding applies to ModifiedDate and CreatedDate: a shorter value reads
    ''' back right-padded to ten characters, and a longer one does not fit.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                SendPropertyChanging()
                Me._ModifiedDate = value
                SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                SendPropertyChanging()
                Me._Creator = value
                SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                SendPropertyChanging()
                Me._CreatedDate = value
                SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_CommentFishOwner", DbType:="NVarChar(3500)")>
    Public Property CommentFishOwner As String
        Get
            Return Me._CommentFishOwner
        End Get
        Set(value As String)
            If (String.Equals(Me._CommentFishOwner, value) = False) Then
                SendPropertyChanging()
                Me._CommentFishOwner = value
                SendPropertyChanged("CommentFishOwner")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SuppValue is Long, while its paid counterparts PaidSuppValue and PaidSuppValueSecond are
    ''' Integer; see PaidSuppValue for the conversion limit.
    ''' </summary>
    <Column(Storage:="_SuppValue", DbType:="BigInt")>
    Public Property SuppValue As System.Nullable(Of Long)
        Get
            Return Me._SuppValue
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._SuppValue.Equals(value) = False) Then
                SendPropertyChanging()
                Me._SuppValue = value
                SendPropertyChanged("SuppValue")
            End If
        End Set
    End Property

    <Column(Storage:="_RefPayMemberCoreSecond", DbType:="NVarChar(250)")>
    Public Property RefPayMemberCoreSecond As String
        Get
            Return Me._RefPayMemberCoreSecond
        End Get
        Set(value As String)
            If (String.Equals(Me._RefPayMemberCoreSecond, value) = False) Then
                SendPropertyChanging()
                Me._RefPayMemberCoreSecond = value
                SendPropertyChanged("RefPayMemberCoreSecond")
            End If
        End Set
    End Property

    <Column(Storage:="_DatePayMemberCoreSecond", DbType:="NVarChar(250)")>
    Public Property DatePayMemberCoreSecond As String
        Get
            Return Me._DatePayMemberCoreSecond
        End Get
        Set(value As String)
            If (String.Equals(Me._DatePayMemberCoreSecond, value) = False) Then
                SendPropertyChanging()
                Me._DatePayMemberCoreSecond = value
                SendPropertyChanged("DatePayMemberCoreSecond")
            End If
        End Set
    End Property

    <Column(Storage:="_UserPayMemberCoreSecond", DbType:="NVarChar(250)")>
    Public Property UserPayMemberCoreSecond As String
        Get
            Return Me._UserPayMemberCoreSecond
        End Get
        Set(value As String)
            If (String.Equals(Me._UserPayMemberCoreSecond, value) = False) Then
                SendPropertyChanging()
                Me._UserPayMemberCoreSecond = value
                SendPropertyChanged("UserPayMemberCoreSecond")
            End If
        End Set
    End Property

    <Column(Storage:="_RefPaySupp", DbType:="NVarChar(250)")>
    Public Property RefPaySupp As String
        Get
            Return Me._RefPaySupp
        End Get
        Set(value As String)
            If (String.Equals(Me._RefPaySupp, value) = False) Then
                SendPropertyChanging()
                Me._RefPaySupp = value
                SendPropertyChanged("RefPaySupp")
            End If
        End Set
    End Property

    <Column(Storage:="_DatePaySupp", DbType:="NVarChar(250)")>
    Public Property DatePaySupp As String
        Get
            Return Me._DatePaySupp
        End Get
        Set(value As String)
            If (String.Equals(Me._DatePaySupp, value) = False) Then
                SendPropertyChanging()
                Me._DatePaySupp = value
                SendPropertyChanged("DatePaySupp")
            End If
        End Set
    End Property

    <Column(Storage:="_UserPaySupp", DbType:="NVarChar(250)")>
    Public Property UserPaySupp As String
        Get
            Return Me._UserPaySupp
        End Get
        Set(value As String)
            If (String.Equals(Me._UserPaySupp, value) = False) Then
                SendPropertyChanging()
                Me._UserPaySupp = value
                SendPropertyChanged("UserPaySupp")
            End If
        End Set
    End Property

    <Column(Storage:="_RefPaySuppSecond", DbType:="NVarChar(250)")>
    Public Property RefPaySuppSecond As String
        Get
            Return Me._RefPaySuppSecond
        End Get
        Set(value As String)
            If (String.Equals(Me._RefPaySuppSecond, value) = False) Then
                SendPropertyChanging()
                Me._RefPaySuppSecond = value
                SendPropertyChanged("RefPaySuppSecond")
            End If
        End Set
    End Property

    <Column(Storage:="_DatePaySuppSecond", DbType:="NVarChar(250)")>
    Public Property DatePaySuppSecond As String
        Get
            Return Me._DatePaySuppSecond
        End Get
        Set(value As String)
            If (String.Equals(Me._DatePaySuppSecond, value) = False) Then
                SendPropertyChanging()
                Me._DatePaySuppSecond = value
                SendPropertyChanged("DatePaySuppSecond")
            End If
        End Set
    End Property

    <Column(Storage:="_UserPaySuppSecond", DbType:="NVarChar(250)")>
    Public Property UserPaySuppSecond As String
        Get
            Return Me._UserPaySuppSecond
        End Get
        Set(value As String)
            If (String.Equals(Me._UserPaySuppSecond, value) = False) Then
                SendPropertyChanging()
                Me._UserPaySuppSecond = value
                SendPropertyChanged("UserPaySuppSecond")
            End If
        End Set
    End Property

    ''' <summary>
    ''' PaidMemberCoreValue and PaidMemberCoreValueSecond are separate BigInt columns; nothing in
    ''' this class sums them or compares them with MemberCoreValue, so any such total is computed by
    ''' callers.
    ''' </summary>
    <Column(Storage:="_PaidMemberCoreValue", DbType:="BigInt")>
    Public Property PaidMemberCoreValue As System.Nullable(Of Long)
        Get
            Return Me._PaidMemberCoreValue
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._PaidMemberCoreValue.Equals(value) = False) Then
                SendPropertyChanging()
                Me._PaidMemberCoreValue = value
                SendPropertyChanged("PaidMemberCoreValue")
            End If
        End Set
    End Property

    <Column(Storage:="_PaidMemberCoreValueSecond", DbType:="BigInt")>
    Public Property PaidMemberCoreValueSecond As System.Nullable(Of Long)
        Get
            Return Me._PaidMemberCoreValueSecond
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._PaidMemberCoreValueSecond.Equals(value) = False) Then
                SendPropertyChanging()
                Me._PaidMemberCoreValueSecond = value
                SendPropertyChanged("PaidMemberCoreValueSecond")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int column: storing a Long amount here needs CInt, which throws OverflowException above
    ''' 2,147,483,647, so for example a SuppValue of 3,000,000,000 cannot be copied in.
    ''' </summary>
    <Column(Storage:="_PaidSuppValue", DbType:="Int")>
    Public Property PaidSuppValue As System.Nullable(Of Integer)
        Get
            Return Me._PaidSuppValue
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._PaidSuppValue.Equals(value) = False) Then
                SendPropertyChanging()
                Me._PaidSuppValue = value
                SendPropertyChanged("PaidSuppValue")
            End If
        End Set
    End Property

    <Column(Storage:="_PaidSuppValueSecond", DbType:="Int")>
    Public Property PaidSuppValueSecond As System.Nullable(Of Integer)
        Get
            Return Me._PaidSuppValueSecond
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._PaidSuppValueSecond.Equals(value) = False) Then
                SendPropertyChanging()
                Me._PaidSuppValueSecond = value
                SendPropertyChanged("PaidSuppValueSecond")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SysError is NVarChar(4000), the widest text column here; the setter does not shorten longer
    ''' text.
    ''' </summary>
    <Column(Storage:="_SysError", DbType:="NVarChar(4000)")>
    Public Property SysError As String
        Get
            Return Me._SysError
        End Get
        Set(value As String)
            If (String.Equals(Me._SysError, value) = False) Then
                SendPropertyChanging()
                Me._SysError = value
                SendPropertyChanged("SysError")
            End If
        End Set
    End Property

    <Column(Storage:="_DateConfirmMemberCoreValueSecond", DbType:="NVarChar(250)")>
    Public Property DateConfirmMemberCoreValueSecond As String
        Get
            Return Me._DateConfirmMemberCoreValueSecond
        End Get
        Set(value As String)
            If (String.Equals(Me._DateConfirmMemberCoreValueSecond, value) = False) Then
                SendPropertyChanging()
                Me._DateConfirmMemberCoreValueSecond = value
                SendPropertyChanged("DateConfirmMemberCoreValueSecond")
            End If
        End Set
    End Property

    <Column(Storage:="_UserConfirmMemberCoreValueSecond", DbType:="NVarChar(250)")>
    Public Property UserConfirmMemberCoreValueSecond As String
        Get
            Return Me._UserConfirmMemberCoreValueSecond
        End Get
        Set(value As String)
            If (String.Equals(Me._UserConfirmMemberCoreValueSecond, value) = False) Then
                SendPropertyChanging()
                Me._UserConfirmMemberCoreValueSecond = value
                SendPropertyChanged("UserConfirmMemberCoreValueSecond")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The database computes this column. IsDbGenerated keeps it out of inserts, AutoSync.Always
    ''' copies the database value back after every insert and update, and UpdateCheck.Never leaves
    ''' it out of the optimistic-concurrency WHERE clause. Decimal(21,1) keeps one decimal place, so
    ''' a computed 12.34 comes back as 12.3.
    ''' </summary>
    <Column(Storage:="_MemberCoreValueOne", AutoSync:=AutoSync.Always, DbType:="Decimal(21,1)", IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property MemberCoreValueOne As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreValueOne
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' A value set here changes the in-memory object and raises the usual events, but the
            ' sync after SubmitChanges replaces it with the database's value, so treat the
            ' property as read-only in practice.
            If (Me._MemberCoreValueOne.Equals(value) = False) Then
                SendPropertyChanging()
                Me._MemberCoreValueOne = value
                SendPropertyChanged("MemberCoreValueOne")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same database-computed mapping as MemberCoreValueOne, so every point made there applies here
    ''' too.
    ''' </summary>
    <Column(Storage:="_MemberCoreValueTwo", AutoSync:=AutoSync.Always, DbType:="Decimal(21,1)", IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property MemberCoreValueTwo As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreValueTwo
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._MemberCoreValueTwo.Equals(value) = False) Then
                SendPropertyChanging()
                Me._MemberCoreValueTwo = value
                SendPropertyChanged("MemberCoreValueTwo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as text, so leading zeros survive: "0012" stays four characters, where a numeric type
    ''' would drop them.
    ''' </summary>
    <Column(Storage:="_NationalCode", DbType:="NVarChar(250)")>
    Public Property NationalCode As String
        Get
            Return Me._NationalCode
        End Get
        Set(value As String)
            If (String.Equals(Me._NationalCode, value) = False) Then
                SendPropertyChanging()
                Me._NationalCode = value
                SendPropertyChanged("NationalCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Date).Equals compares DateTime ticks only and ignores DateTimeKind, so a local
    ''' and a UTC value with the same ticks count as equal and raise nothing, while values one tick
    ''' apart are a change. The SQL DateTime column rounds to about 3 milliseconds, so a value read
    ''' back may differ slightly from the one written.
    ''' </summary>
    <Column(Storage:="_EngRequestDateTime", DbType:="DateTime")>
    Public Property EngRequestDateTime As System.Nullable(Of Date)
        Get
            Return Me._EngRequestDateTime
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._EngRequestDateTime.Equals(value) = False) Then
                SendPropertyChanging()
                Me._EngRequestDateTime = value
                SendPropertyChanged("EngRequestDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_ParentID", DbType:="Decimal(36,0)")>
    Public Property ParentID As System.Nullable(Of Decimal)
        Get
            Return Me._ParentID
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._ParentID.Equals(value) = False) Then
                SendPropertyChanging()
                Me._ParentID = value
                SendPropertyChanged("ParentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' MemberCoreSupp is guarded by _MemberCore2, not _MemberCore1: loading or assigning
    ''' MemberCore2 freezes this key, while MemberCore1 has no effect on it.
    ''' </summary>
    <Column(Storage:="_MemberCoreSupp", DbType:="Decimal(36,0)")>
    Public Property MemberCoreSupp As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSupp
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSupp.Equals(value) = False) Then
                If Me._MemberCore2.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._MemberCoreSupp = value
                SendPropertyChanged("MemberCoreSupp")
            End If
        End Set
    End Property

    <Column(Storage:="_SuppFullName", DbType:="NVarChar(250)")>
    Public Property SuppFullName As String
        Get
            Return Me._SuppFullName
        End Get
        Set(value As String)
            If (String.Equals(Me._SuppFullName, value) = False) Then
                SendPropertyChanging()
                Me._SuppFullName = value
                SendPropertyChanged("SuppFullName")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCoreConfirmToPayType", DbType:="SmallInt")>
    Public Property MW_MemberCoreConfirmToPayType As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreConfirmToPayType
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberCoreConfirmToPayType.Equals(value) = False) Then
                SendPropertyChanging()
                Me._MW_MemberCoreConfirmToPayType = value
                SendPropertyChanged("MW_MemberCoreConfirmToPayType")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCoreValueToPay", DbType:="BigInt")>
    Public Property MemberCoreValueToPay As System.Nullable(Of Long)
        Get
            Return Me._MemberCoreValueToPay
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._MemberCoreValueToPay.Equals(value) = False) Then
                SendPropertyChanging()
                Me._MemberCoreValueToPay = value
                SendPropertyChanged("MemberCoreValueToPay")
            End If
        End Set
    End Property

    <Column(Storage:="_PaidBeforeMemberCore", DbType:="BigInt")>
    Public Property PaidBeforeMemberCore As System.Nullable(Of Long)
        Get
            Return Me._PaidBeforeMemberCore
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._PaidBeforeMemberCore.Equals(value) = False) Then
                SendPropertyChanging()
                Me._PaidBeforeMemberCore = value
                SendPropertyChanged("PaidBeforeMemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_NotPayComment", DbType:="NVarChar(250)")>
    Public Property NotPayComment As String
        Get
            Return Me._NotPayComment
        End Get
        Set(value As String)
            If (String.Equals(Me._NotPayComment, value) = False) Then
                SendPropertyChanging()
                Me._NotPayComment = value
                SendPropertyChanged("NotPayComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Request-type key, guarded by _MW_MemberCoreActivityRequestType1; it is a different column
    ''' from MW_MemberCoreType, which has no guard.
    ''' </summary>
    <Column(Storage:="_MW_MemberCoreActivityRequestType", DbType:="SmallInt")>
    Public Property MW_MemberCoreActivityRequestType As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreActivityRequestType
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberCoreActivityRequestType.Equals(value) = False) Then
                If Me._MW_MemberCoreActivityRequestType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._MW_MemberCoreActivityRequestType = value
                SendPropertyChanged("MW_MemberCoreActivityRequestType")
            End If
        End Set
    End Property

    <Column(Storage:="_Result", DbType:="NVarChar(3500)")>
    Public Property Result As String
        Get
            Return Me._Result
        End Get
        Set(value As String)
            If (String.Equals(Me._Result, value) = False) Then
                SendPropertyChanging()
                Me._Result = value
                SendPropertyChanged("Result")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ContractNo has no association. Decimal equality ignores trailing zeros, so changing 1500 to
    ''' 1500.0 raises nothing, and the Decimal(18,0) column keeps no fractional digits.
    ''' </summary>
    <Column(Storage:="_ContractNo", DbType:="Decimal(18,0)")>
    Public Property ContractNo As System.Nullable(Of Decimal)
        Get
            Return Me._ContractNo
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._ContractNo.Equals(value) = False) Then
                SendPropertyChanging()
                Me._ContractNo = value
                SendPropertyChanged("ContractNo")
            End If
        End Set
    End Property

    <Column(Storage:="_ScoreCandidateWinner", DbType:="Float")>
    Public Property ScoreCandidateWinner As System.Nullable(Of Double)
        Get
            Return Me._ScoreCandidateWinner
        End Get
        Set(value As System.Nullable(Of Double))
            If (Me._ScoreCandidateWinner.Equals(value) = False) Then
                SendPropertyChanging()
                Me._ScoreCandidateWinner = value
                SendPropertyChanged("ScoreCandidateWinner")
            End If
        End Set
    End Property

    <Column(Storage:="_ESIValueExtra", DbType:="BigInt")>
    Public Property ESIValueExtra As System.Nullable(Of Long)
        Get
            Return Me._ESIValueExtra
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._ESIValueExtra.Equals(value) = False) Then
                SendPropertyChanging()
                Me._ESIValueExtra = value
                SendPropertyChanged("ESIValueExtra")
            End If
        End Set
    End Property

    ''' <summary>
    ''' BeforeMetraj and BeforeTariffValue are ordinary columns; no setter in this class copies
    ''' MetrajProject or any tariff value into them, so they hold whatever callers store.
    ''' </summary>
    <Column(Storage:="_BeforeMetraj", DbType:="Float")>
    Public Property BeforeMetraj As System.Nullable(Of Double)
        Get
            Return Me._BeforeMetraj
        End Get
        Set(value As System.Nullable(Of Double))
            If (Me._BeforeMetraj.Equals(value) = False) Then
                SendPropertyChanging()
                Me._BeforeMetraj = value
                SendPropertyChanged("BeforeMetraj")
            End If
        End Set
    End Property

    <Column(Storage:="_BeforeTariffValue", DbType:="Int")>
    Public Property BeforeTariffValue As System.Nullable(Of Integer)
        Get
            Return Me._BeforeTariffValue
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._BeforeTariffValue.Equals(value) = False) Then
                SendPropertyChanging()
                Me._BeforeTariffValue = value
                SendPropertyChanged("BeforeTariffValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The key is named MW_BaseGroupProjectTypeForPay, but its guard tests
    ''' _MW_BaseGroupProjectType, the EntityRef behind the MW_BaseGroupProjectType navigation
    ''' property; keep the two names together when renaming either.
    ''' </summary>
    <Column(Storage:="_MW_BaseGroupProjectTypeForPay", DbType:="SmallInt")>
    Public Property MW_BaseGroupProjectTypeForPay As System.Nullable(Of Short)
        Get
            Return Me._MW_BaseGroupProjectTypeForPay
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_BaseGroupProjectTypeForPay.Equals(value) = False) Then
                If Me._MW_BaseGroupProjectType.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._MW_BaseGroupProjectTypeForPay = value
                SendPropertyChanged("MW_BaseGroupProjectTypeForPay")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,0) key into BI_RuleMultiMemberForNID; its navigation partner is
    ''' BI_RuleMultiMemberForNID1, the first association setter in the class.
    ''' </summary>
    <Column(Storage:="_BI_RuleMultiMemberForNID", DbType:="Decimal(18,0)")>
    Public Property BI_RuleMultiMemberForNID As System.Nullable(Of Decimal)
        Get
            Return Me._BI_RuleMultiMemberForNID
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._BI_RuleMultiMemberForNID.Equals(value) = False) Then
                If Me._BI_RuleMultiMemberForNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._BI_RuleMultiMemberForNID = value
                SendPropertyChanged("BI_RuleMultiMemberForNID")
            End If
        End Set
    End Property

    <Column(Storage:="_ESIValueFromSupp", DbType:="BigInt")>
    Public Property ESIValueFromSupp As System.Nullable(Of Long)
        Get
            Return Me._ESIValueFromSupp
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._ESIValueFromSupp.Equals(value) = False) Then
                SendPropertyChanging()
                Me._ESIValueFromSupp = value
                SendPropertyChanged("ESIValueFromSupp")
            End If
        End Set
    End Property

    <Column(Storage:="_InsuranceValue", DbType:="BigInt")>
    Public Property InsuranceValue As System.Nullable(Of Long)
        Get
            Return Me._InsuranceValue
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._InsuranceValue.Equals(value) = False) Then
                SendPropertyChanging()
                Me._InsuranceValue = value
                SendPropertyChanged("InsuranceValue")
            End If
        End Set
    End Property

    <Column(Storage:="_OwnerProjectDraft", DbType:="Decimal(36,0)")>
    Public Property OwnerProjectDraft As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerProjectDraft
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._OwnerProjectDraft.Equals(value) = False) Then
                If Me._OwnerProjectDraft1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                Me._OwnerProjectDraft = value
                SendPropertyChanged("OwnerProjectDraft")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One-to-many from this request: ThisKey ID matches OtherKey MemberCoreActivityRequest on each
    ''' MemberCoreActivityEditRequest. The getter returns the same EntitySet every time, so callers
    ''' add and remove children on it rather than replacing it.
    ''' </summary>
    <Association(Name:="MemberCoreActivityRequest_MemberCoreActivityEditRequest", Storage:="_MemberCoreActivityEditRequests", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property MemberCoreActivityEditRequests As EntitySet(Of MemberCoreActivityEditRequest)
        Get
            Return Me._MemberCoreActivityEditRequests
        End Get
        Set(value As EntitySet(Of MemberCoreActivityEditRequest))
            ' Assign copies the items of the given set into the existing EntitySet instead of
            ' swapping the field, so the attach and detach callbacks wired in the constructor keep
            ' firing for each item that comes or goes.
            Me._MemberCoreActivityEditRequests.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Every child collection from here down uses the same mapping: ID on this side, a
    ''' MemberCoreActivityRequest column on the child, and Assign in the setter.
    ''' </summary>
    <Association(Name:="MemberCoreActivityRequest_MemberCoreActivityResponse", Storage:="_MemberCoreActivityResponses", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property MemberCoreActivityResponses As EntitySet(Of MemberCoreActivityResponse)
        Get
            Return Me._MemberCoreActivityResponses
        End Get
        Set(value As EntitySet(Of MemberCoreActivityResponse))
            Me._MemberCoreActivityResponses.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreActivityRequest_MemberCoreActivityRequestSanad", Storage:="_MemberCoreActivityRequestSanads", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property MemberCoreActivityRequestSanads As EntitySet(Of MemberCoreActivityRequestSanad)
        Get
            Return Me._MemberCoreActivityRequestSanads
        End Get
        Set(value As EntitySet(Of MemberCoreActivityRequestSanad))
            Me._MemberCoreActivityRequestSanads.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreActivityRequest_MemberCoreActivityRequestProjectNIDException", Storage:="_MemberCoreActivityRequestProjectNIDExceptions", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property MemberCoreActivityRequestProjectNIDExceptions As EntitySet(Of MemberCoreActivityRequestProjectNIDException)
        Get
            Return Me._MemberCoreActivityRequestProjectNIDExceptions
        End Get
        Set(value As EntitySet(Of MemberCoreActivityRequestProjectNIDException))
            Me._MemberCoreActivityRequestProjectNIDExceptions.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreActivityRequest_ControllerMemberCoreActivityRequestConfirmToPay", Storage:="_ControllerMemberCoreActivityRequestConfirmToPays", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property ControllerMemberCoreActivityRequestConfirmToPays As EntitySet(Of ControllerMemberCoreActivityRequestConfirmToPay)
        Get
            Return Me._ControllerMemberCoreActivityRequestConfirmToPays
        End Get
        Set(value As EntitySet(Of ControllerMemberCoreActivityRequestConfirmToPay))
            Me._ControllerMemberCoreActivityRequestConfirmToPays.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreActivityRequest_ControllerMemberCoreActivityRequestToPay", Storage:="_ControllerMemberCoreActivityRequestToPays", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property ControllerMemberCoreActivityRequestToPays As EntitySet(Of ControllerMemberCoreActivityRequestToPay)
        Get
            Return Me._ControllerMemberCoreActivityRequestToPays
        End Get
        Set(value As EntitySet(Of ControllerMemberCoreActivityRequestToPay))
            Me._ControllerMemberCoreActivityRequestToPays.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreActivityRequest_ControllerMemberCoreActivityRequestTotalListToPay", Storage:="_ControllerMemberCoreActivityRequestTotalListToPays", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property ControllerMemberCoreActivityRequestTotalListToPays As EntitySet(Of ControllerMemberCoreActivityRequestTotalListToPay)
        Get
            Return Me._ControllerMemberCoreActivityRequestTotalListToPays
        End Get
        Set(value As EntitySet(Of ControllerMemberCoreActivityRequestTotalListToPay))
            Me._ControllerMemberCoreActivityRequestTotalListToPays.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreActivityRequest_ForcedMemberCoreActivityList", Storage:="_ForcedMemberCoreActivityLists", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property ForcedMemberCoreActivityLists As EntitySet(Of ForcedMemberCoreActivityList)
        Get
            Return Me._ForcedMemberCoreActivityLists
        End Get
        Set(value As EntitySet(Of ForcedMemberCoreActivityList))
            Me._ForcedMemberCoreActivityLists.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreActivityRequest_PlanMemberCoreActivityRequestTotalListToPay", Storage:="_PlanMemberCoreActivityRequestTotalListToPays", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property PlanMemberCoreActivityRequestTotalListToPays As EntitySet(Of PlanMemberCoreActivityRequestTotalListToPay)
        Get
            Return Me._PlanMemberCoreActivityRequestTotalListToPays
        End Get
        Set(value As EntitySet(Of PlanMemberCoreActivityRequestTotalListToPay))
            Me._PlanMemberCoreActivityRequestTotalListToPays.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreActivityRequest_MemberCoreActivityCandidate", Storage:="_MemberCoreActivityCandidates", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property MemberCoreActivityCandidates As EntitySet(Of MemberCoreActivityCandidate)
        Get
            Return Me._MemberCoreActivityCandidates
        End Get
        Set(value As EntitySet(Of MemberCoreActivityCandidate))
            Me._MemberCoreActivityCandidates.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreActivityRequest_MemberCoreActivityRequestConfirmToPay", Storage:="_MemberCoreActivityRequestConfirmToPays", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property MemberCoreActivityRequestConfirmToPays As EntitySet(Of MemberCoreActivityRequestConfirmToPay)
        Get
            Return Me._MemberCoreActivityRequestConfirmToPays
        End Get
        Set(value As EntitySet(Of MemberCoreActivityRequestConfirmToPay))
            Me._MemberCoreActivityRequestConfirmToPays.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' MemberCoreActivities holds the activity rows that point back at this request; as with the
    ''' other sets, adding an activity here sets its MemberCoreActivityRequest1 to this request
    ''' through attach_MemberCoreActivities.
    ''' </summary>
    <Association(Name:="MemberCoreActivityRequest_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MemberCoreActivityRequest")>
    Public Property MemberCoreActivities As EntitySet(Of MemberCoreActivity)
        Get
            Return Me._MemberCoreActivities
        End Get
        Set(value As EntitySet(Of MemberCoreActivity))
            Me._MemberCoreActivities.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Many-to-one navigation to BI_RuleMultiMemberForNID. IsForeignKey marks this class as the
    ''' side holding the key (ThisKey BI_RuleMultiMemberForNID). The setter updates the EntityRef,
    ''' the parent's MemberCoreActivityRequests collection and the scalar key together, which is why
    ''' the scalar setter refuses direct changes once this reference is in use.
    ''' </summary>
    <Association(Name:="BI_RuleMultiMemberForNID_MemberCoreActivityRequest", Storage:="_BI_RuleMultiMemberForNID1", ThisKey:="BI_RuleMultiMemberForNID", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_RuleMultiMemberForNID1 As BI_RuleMultiMemberForNID
        Get
            ' On an object tracked by a DataContext, reading Entity may trigger a deferred load of
            ' the parent; on a new object it returns Nothing until something is assigned.
            Return Me._BI_RuleMultiMemberForNID1.Entity
        End Get
        Set(value As BI_RuleMultiMemberForNID)
            ' previousValue is read through Entity, so on a tracked object it is the loaded
            ' parent, which the code below must unlink before linking the new one.
            Dim previousValue As BI_RuleMultiMemberForNID = Me._BI_RuleMultiMemberForNID1.Entity
            ' Runs when the parent object changes or when the reference has never been loaded or
            ' assigned. Example: on a new request, setting Nothing finds previousValue Nothing
            ' equal to value Nothing, but HasLoadedOrAssignedValue is False, so the block still
            ' runs, stores Nothing and sets the key to Nothing. Assigning the same loaded parent
            ' twice skips everything.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_RuleMultiMemberForNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    ' The reference is cleared before Remove so that any callback into this setter
                    ' during Remove finds Nothing already stored and stops at the equality test
                    ' instead of unlinking again.
                    Me._BI_RuleMultiMemberForNID1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                ' The new parent is stored before Add for the same reason: a callback from Add
                ' finds value already set and does nothing.
                Me._BI_RuleMultiMemberForNID1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    ' The key is a copy of value.ID taken now; if the parent's ID changes later,
                    ' this setter does not update the field.
                    Me._BI_RuleMultiMemberForNID = value.ID
                Else
                    ' Clearing the parent also clears the key, so assigning Nothing detaches this
                    ' request from both the object and the column value.
                    Me._BI_RuleMultiMemberForNID = Nothing
                End If
                ' Only the navigation name is announced; no PropertyChanged is raised for
                ' BI_RuleMultiMemberForNID even though its value changed here, so listeners
                ' watching the scalar must also watch this name.
                Me.SendPropertyChanged("BI_RuleMultiMemberForNID1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same setter pattern as BI_RuleMultiMemberForNID1, linking through BI_TariffGroupProject's
    ''' MemberCoreActivityRequests collection and writing its ID into the Integer key
    ''' _BI_TariffGroupProject.
    ''' </summary>
    <Association(Name:="BI_TariffGroupProject_MemberCoreActivityRequest", Storage:="_BI_TariffGroupProject1", ThisKey:="BI_TariffGroupProject", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_TariffGroupProject1 As BI_TariffGroupProject
        Get
            Return Me._BI_TariffGroupProject1.Entity
        End Get
        Set(value As BI_TariffGroupProject)
            Dim previousValue As BI_TariffGroupProject = Me._BI_TariffGroupProject1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_TariffGroupProject1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._BI_TariffGroupProject1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._BI_TariffGroupProject1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._BI_TariffGroupProject = value.ID
                Else
                    Me._BI_TariffGroupProject = Nothing
                End If
                Me.SendPropertyChanged("BI_TariffGroupProject1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' MemberCore1 is the association on the MemberCore key and uses the parent's
    ''' MemberCoreActivityRequests collection, while MemberCore2 below uses
    ''' MemberCoreActivityRequests1; mixing them up would list the request under the wrong
    ''' relationship on the parent.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreActivityRequest", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCore1 As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second MemberCore association, keyed by MemberCoreSupp. The same MemberCore object may be
    ''' assigned to both MemberCore1 and MemberCore2; the request then appears once in each of the
    ''' parent's two collections and both keys hold that parent's ID.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreActivityRequest1", Storage:="_MemberCore2", ThisKey:="MemberCoreSupp", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCore2 As MemberCore
        Get
            Return Me._MemberCore2.Entity
        End Get
        Set(value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore2.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore2.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCore2.Entity = Nothing
                    previousValue.MemberCoreActivityRequests1.Remove(Me)
                End If
                Me._MemberCore2.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests1.Add(Me)
                    Me._MemberCoreSupp = value.ID
                Else
                    Me._MemberCoreSupp = Nothing
                End If
                Me.SendPropertyChanged("MemberCore2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the only association in the class whose mapping carries DeleteRule CASCADE; the rule
    ''' belongs to the mapping metadata, and the setter below behaves exactly like the others.
    ''' </summary>
    <Association(Name:="MemberCoreActivitySanad_MemberCoreActivityRequest", Storage:="_MemberCoreActivitySanad1", ThisKey:="MemberCoreActivitySanad", OtherKey:="ID", IsForeignKey:=True, DeleteRule:="CASCADE")>
    Public Property MemberCoreActivitySanad1 As MemberCoreActivitySanad
        Get
            Return Me._MemberCoreActivitySanad1.Entity
        End Get
        Set(value As MemberCoreActivitySanad)
            Dim previousValue As MemberCoreActivitySanad = Me._MemberCoreActivitySanad1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCoreActivitySanad1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._MemberCoreActivitySanad1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._MemberCoreActivitySanad = value.ID
                Else
                    Me._MemberCoreActivitySanad = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreActivitySanad1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Status navigation; assigning a status object here is the way to change the status key once
    ''' the status has been loaded.
    ''' </summary>
    <Association(Name:="MW_ActivityRequestStatuseType_MemberCoreActivityRequest", Storage:="_MW_ActivityRequestStatuseType1", ThisKey:="MW_ActivityRequestStatuseType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_ActivityRequestStatuseType1 As MW_ActivityRequestStatuseType
        Get
            Return Me._MW_ActivityRequestStatuseType1.Entity
        End Get
        Set(value As MW_ActivityRequestStatuseType)
            Dim previousValue As MW_ActivityRequestStatuseType = Me._MW_ActivityRequestStatuseType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_ActivityRequestStatuseType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_ActivityRequestStatuseType1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._MW_ActivityRequestStatuseType1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._MW_ActivityRequestStatuseType = value.ID
                Else
                    Me._MW_ActivityRequestStatuseType = Nothing
                End If
                Me.SendPropertyChanged("MW_ActivityRequestStatuseType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation for the pay-side base group project type: it writes
    ''' _MW_BaseGroupProjectTypeForPay and raises PropertyChanged with MW_BaseGroupProjectType, the
    ''' navigation name, not the key name.
    ''' </summary>
    <Association(Name:="MW_BaseGroupProjectType_MemberCoreActivityRequest", Storage:="_MW_BaseGroupProjectType", ThisKey:="MW_BaseGroupProjectTypeForPay", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_BaseGroupProjectType As MW_BaseGroupProjectType
        Get
            Return Me._MW_BaseGroupProjectType.Entity
        End Get
        Set(value As MW_BaseGroupProjectType)
            Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_BaseGroupProjectType.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_BaseGroupProjectType.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._MW_BaseGroupProjectType.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._MW_BaseGroupProjectTypeForPay = value.ID
                Else
                    Me._MW_BaseGroupProjectTypeForPay = Nothing
                End If
                Me.SendPropertyChanged("MW_BaseGroupProjectType")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberCoreActivityRequestType_MemberCoreActivityRequest", Storage:="_MW_MemberCoreActivityRequestType1", ThisKey:="MW_MemberCoreActivityRequestType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberCoreActivityRequestType1 As MW_MemberCoreActivityRequestType
        Get
            Return Me._MW_MemberCoreActivityRequestType1.Entity
        End Get
        Set(value As MW_MemberCoreActivityRequestType)
            Dim previousValue As MW_MemberCoreActivityRequestType = Me._MW_MemberCoreActivityRequestType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCoreActivityRequestType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_MemberCoreActivityRequestType1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._MW_MemberCoreActivityRequestType1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._MW_MemberCoreActivityRequestType = value.ID
                Else
                    Me._MW_MemberCoreActivityRequestType = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCoreActivityRequestType1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberCourse_MemberCoreActivityRequest", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberCourse1 As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberTask_MemberCoreActivityRequest", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberTask1 As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' OwnerProjectDraft1 links through the draft's MemberCoreActivityRequests collection and
    ''' writes _OwnerProjectDraft, a Decimal(36,0) key.
    ''' </summary>
    <Association(Name:="OwnerProjectDraft_MemberCoreActivityRequest", Storage:="_OwnerProjectDraft1", ThisKey:="OwnerProjectDraft", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerProjectDraft1 As OwnerProjectDraft
        Get
            Return Me._OwnerProjectDraft1.Entity
        End Get
        Set(value As OwnerProjectDraft)
            Dim previousValue As OwnerProjectDraft = Me._OwnerProjectDraft1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._OwnerProjectDraft1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._OwnerProjectDraft1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._OwnerProjectDraft1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._OwnerProjectDraft = value.ID
                Else
                    Me._OwnerProjectDraft = Nothing
                End If
                Me.SendPropertyChanged("OwnerProjectDraft1")
            End If
        End Set
    End Property

    <Association(Name:="OwnerRegisterInfo_MemberCoreActivityRequest", Storage:="_OwnerRegisterInfo1", ThisKey:="OwnerRegisterInfo", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerRegisterInfo1 As OwnerRegisterInfo
        Get
            Return Me._OwnerRegisterInfo1.Entity
        End Get
        Set(value As OwnerRegisterInfo)
            Dim previousValue As OwnerRegisterInfo = Me._OwnerRegisterInfo1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._OwnerRegisterInfo1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._OwnerRegisterInfo1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._OwnerRegisterInfo = value.ID
                Else
                    Me._OwnerRegisterInfo = Nothing
                End If
                Me.SendPropertyChanged("OwnerRegisterInfo1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ProjectNID1 and ProjectNIDCopy1 below are independent associations to two different tables;
    ''' assigning one leaves the other reference and its key as they were.
    ''' </summary>
    <Association(Name:="ProjectNID_MemberCoreActivityRequest", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNID1 As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = Nothing
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    <Association(Name:="ProjectNIDCopy_MemberCoreActivityRequest", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNIDCopy1 As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(value As ProjectNIDCopy)
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = Nothing
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TaskTemplateHistory1 is the last many-to-one association; its key column is Decimal(18,0),
    ''' narrower than most keys here.
    ''' </summary>
    <Association(Name:="TaskTemplateHistory_MemberCoreActivityRequest", Storage:="_TaskTemplateHistory1", ThisKey:="TaskTemplateHistory", OtherKey:="ID", IsForeignKey:=True)>
    Public Property TaskTemplateHistory1 As TaskTemplateHistory
        Get
            Return Me._TaskTemplateHistory1.Entity
        End Get
        Set(value As TaskTemplateHistory)
            Dim previousValue As TaskTemplateHistory = Me._TaskTemplateHistory1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._TaskTemplateHistory1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._TaskTemplateHistory1.Entity = Nothing
                    previousValue.MemberCoreActivityRequests.Remove(Me)
                End If
                Me._TaskTemplateHistory1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityRequests.Add(Me)
                    Me._TaskTemplateHistory = value.ID
                Else
                    Me._TaskTemplateHistory = Nothing
                End If
                Me.SendPropertyChanged("TaskTemplateHistory1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' PropertyChanging is raised with the shared empty-name args before a mapped value changes;
    ''' PropertyChanged follows with the property name after it changes. The unmapped Extra_
    ''' properties raise neither.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can add work before changes; an override must still raise
    ''' PropertyChanging, or a tracking DataContext loses the chance to save original values.
    ''' PropertyChangingEvent is the hidden backing field Visual Basic creates for the event, and it
    ''' is Nothing while no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds a new PropertyChangedEventArgs per call so each listener gets the exact property
    ''' name; it is called only after the field holds the new value, so handlers that read the
    ''' property see the updated state.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the MemberCoreActivityEditRequests EntitySet when an item is added. It announces a
    ''' change on this request first, then sets the child's MemberCoreActivityRequest1 to this
    ''' request so the child's side of the link matches the collection; every attach_ handler below
    ''' does the same for its own child type.
    ''' </summary>
    Private Sub attach_MemberCoreActivityEditRequests(entity As MemberCoreActivityEditRequest)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    ''' <summary>
    ''' Called when an item leaves the set; setting the child's MemberCoreActivityRequest1 to
    ''' Nothing unlinks the child's side. Every detach_ handler below follows the same two-step
    ''' order.
    ''' </summary>
    Private Sub detach_MemberCoreActivityEditRequests(entity As MemberCoreActivityEditRequest)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityResponses(entity As MemberCoreActivityResponse)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityResponses(entity As MemberCoreActivityResponse)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityRequestSanads(entity As MemberCoreActivityRequestSanad)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityRequestSanads(entity As MemberCoreActivityRequestSanad)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityRequestProjectNIDExceptions(entity As MemberCoreActivityRequestProjectNIDException)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityRequestProjectNIDExceptions(entity As MemberCoreActivityRequestProjectNIDException)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_ControllerMemberCoreActivityRequestConfirmToPays(entity As ControllerMemberCoreActivityRequestConfirmToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_ControllerMemberCoreActivityRequestConfirmToPays(entity As ControllerMemberCoreActivityRequestConfirmToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_ControllerMemberCoreActivityRequestToPays(entity As ControllerMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_ControllerMemberCoreActivityRequestToPays(entity As ControllerMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_ControllerMemberCoreActivityRequestTotalListToPays(entity As ControllerMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_ControllerMemberCoreActivityRequestTotalListToPays(entity As ControllerMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_ForcedMemberCoreActivityLists(entity As ForcedMemberCoreActivityList)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_ForcedMemberCoreActivityLists(entity As ForcedMemberCoreActivityList)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_PlanMemberCoreActivityRequestTotalListToPays(entity As PlanMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_PlanMemberCoreActivityRequestTotalListToPays(entity As PlanMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityCandidates(entity As MemberCoreActivityCandidate)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityCandidates(entity As MemberCoreActivityCandidate)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityRequestConfirmToPays(entity As MemberCoreActivityRequestConfirmToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityRequestConfirmToPays(entity As MemberCoreActivityRequestConfirmToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    ''' <summary>
    ''' The attach and detach pair for MemberCoreActivities is the last of twelve; a new child
    ''' collection needs its own pair plus its own EntitySet line in the constructor.
    ''' </summary>
    Private Sub attach_MemberCoreActivities(entity As MemberCoreActivity)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Me
    End Sub

    Private Sub detach_MemberCoreActivities(entity As MemberCoreActivity)
        Me.SendPropertyChanging()
        entity.MemberCoreActivityRequest1 = Nothing
    End Sub

    ' #### simple property ####
    Public Property Extra_TotalValueByTotalMetraj As System.Nullable(Of Long)
    ''' <summary>
    ''' Extra_OwnerPlanRequest has no Column attribute, so LINQ to SQL neither loads nor saves it;
    ''' after a query it is 0, the Decimal default, until code sets it. Like the other Extra_
    ''' properties it raises no change events, so a DataContext does not see writes to it.
    ''' </summary>
    Public Property Extra_OwnerPlanRequest As Decimal
    ''' <summary>
    ''' Nullable Boolean with no mapping: it starts as Nothing on every new or queried object, and
    ''' callers must treat that separately from False.
    ''' </summary>
    Public Property Extra_Is_Not_Supp_Include As System.Nullable(Of Boolean)

End Class
