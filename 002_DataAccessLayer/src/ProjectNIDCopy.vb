' Maps one row of the dbo.ProjectNIDCopy table to an object that LINQ to SQL can read, track and
' write back. Scalar properties wrap private backing fields and raise PropertyChanging before and
' PropertyChanged after each real change, which is how a DataContext learns which rows to update.
' EntitySet properties hold the child rows whose key column points at this row's ID, and five
' EntityRef properties hold the parent rows named by this row's own foreign-key columns. Each
' foreign-key column and its matching EntityRef are kept in step from both sides: the reference
' setter writes the key field directly, and the key setter refuses any change once the reference
' has been loaded or assigned. The attach and detach callbacks handed to each EntitySet in the
' constructor keep every child's back-reference pointing at this object as the collection is
' edited.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.ProjectNIDCopy")> _
Public Class ProjectNIDCopy
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' One args instance is shared by every object of this class and reused for every
    ''' PropertyChanging event, so listeners always receive the same property name and cannot tell
    ''' which property is about to change; only PropertyChanged names the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    ''' <summary>
    ''' Backing field for the identity primary key; it stays at its default until an insert is
    ''' submitted and the database value is copied back in.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Raw foreign-key value behind the ProjectNID column; _ProjectNID1 holds the matching parent
    ''' object, and the two must agree, which the ProjectNID and ProjectNID1 setters enforce between
    ''' them.
    ''' </summary>
    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _DiffMetraj As System.Nullable(Of Double)

    Private _DiffFloor As System.Nullable(Of Integer)

    ''' <summary>
    ''' Raw key for the BI_ProjectReqType parent; written either through its own guarded setter or
    ''' directly by the BI_ProjectReqType reference setter.
    ''' </summary>
    Private _BI_ProjectReqTypeCopy As System.Nullable(Of Integer)

    ''' <summary>
    ''' Dates in this class are stored as text columns, so nothing here parses, validates or orders
    ''' them; whatever string is set is what gets written.
    ''' </summary>
    Private _RequestDateCopy As String

    Private _Modifier As System.Nullable(Of Integer)

    ''' <summary>
    ''' Mapped to a fixed-length NChar(10) column, unlike the other date fields, which are NVarChar.
    ''' </summary>
    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _NIDCopyComment As String

    Private _YearWork As System.Nullable(Of Integer)

    Private _RefNo As String

    Private _MainMetrajCopy As System.Nullable(Of Double)

    Private _ExtraNO As String

    Private _ExtraDate As String

    ''' <summary>
    ''' Raw SmallInt key for the MW_DesignParamM parent; the parent object itself lives in
    ''' _MW_DesignParamM1, since the name without a suffix is already taken by this column.
    ''' </summary>
    Private _MW_DesignParamM As System.Nullable(Of Short)

    ''' <summary>
    ''' Raw key for the MW_ProjectStatuse parent held in _MW_ProjectStatuse.
    ''' </summary>
    Private _MW_ProjectStatuseCopy As System.Nullable(Of Short)

    Private _FinalDateCopy As String

    Private _DepthCopy As System.Nullable(Of Double)

    Private _WidthDefCopy As System.Nullable(Of Double)

    Private _BI_GroupProjectTypeCopy As System.Nullable(Of Short)

    Private _SysProjectNIDInfoCopy As String

    ''' <summary>
    ''' Raw key for the MemberCore parent held in _MemberCore; the column name and the reference
    ''' name differ, so the link is visible only in the association attribute.
    ''' </summary>
    Private _MemberCoreSuppCopy As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Child collections start here; each one lists rows of another table whose key column matches
    ''' this row's ID, and each is filled lazily or by a load option when first read through a
    ''' DataContext.
    ''' </summary>
    Private _OtherMemberCoreActivities As EntitySet(Of OtherMemberCoreActivity)

    Private _ProjectNIDSettingUsers As EntitySet(Of ProjectNIDSettingUser)

    Private _OfficeRequests As EntitySet(Of OfficeRequest)

    Private _OfficeRequestMemberCores As EntitySet(Of OfficeRequestMemberCore)

    Private _CompanyMemberForActivities As EntitySet(Of CompanyMemberForActivity)

    Private _MemberCoreActivityFreeDocs As EntitySet(Of MemberCoreActivityFreeDoc)

    Private _PlanDesignProjectNIDs As EntitySet(Of PlanDesignProjectNID)

    Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)

    Private _MemberCoreProjectGifts As EntitySet(Of MemberCoreProjectGift)

    ''' <summary>
    ''' Same child type as _MemberCoreActivityLogs but reached through a different key column on the
    ''' child, so one log row can appear in either set, in both, or in neither.
    ''' </summary>
    Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)

    ''' <summary>
    ''' Children in this set point here through AccordingProjectNIDCopy rather than ProjectNIDCopy,
    ''' and their back-reference is ProjectNIDCopy2.
    ''' </summary>
    Private _MemberCoreActivityLogs1 As EntitySet(Of MemberCoreActivityLog)

    Private _ExceptionProjectNIDForControllers As EntitySet(Of ExceptionProjectNIDForController)

    Private _ProjectNIDConfirms As EntitySet(Of ProjectNIDConfirm)

    Private _ProjectNIDGetConfirmFromMemberCores As EntitySet(Of ProjectNIDGetConfirmFromMemberCore)

    Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)

    Private _MemberCoreActivityCaches As EntitySet(Of MemberCoreActivityCach)

    ''' <summary>
    ''' Like the log pair above, MemberCoreActivity rows link here through two separate key columns,
    ''' giving two independent sets.
    ''' </summary>
    Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)

    Private _MemberCoreActivities1 As EntitySet(Of MemberCoreActivity)

    Private _OwnerSanads As EntitySet(Of OwnerSanad)

    ''' <summary>
    ''' Children link here through a key column named ProjectMIDCopy, and their back-reference
    ''' property is ProjectNIDCopy without a numeric suffix.
    ''' </summary>
    Private _ProjectNIDUnValidLogs As EntitySet(Of ProjectNIDUnValidLog)

    Private _MemberCoreForms As EntitySet(Of MemberCoreForm)

    Private _ProjectNIDOprationFinals As EntitySet(Of ProjectNIDOprationFinal)

    Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)

    ''' <summary>
    ''' Parent references start here; each EntityRef either loads its parent lazily on first read or
    ''' holds an object assigned in code, and its HasLoadedOrAssignedValue flag is what locks the
    ''' matching raw key field.
    ''' </summary>
    Private _BI_ProjectReqType As EntityRef(Of BI_ProjectReqType)

    Private _MW_DesignParamM1 As EntityRef(Of MW_DesignParamM)

    Private _MW_ProjectStatuse As EntityRef(Of MW_ProjectStatuse)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Private _MemberCore As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Sets every collection up with its own attach and detach callbacks and leaves every parent
    ''' reference empty, so a new object has no children and no parent yet.
    ''' </summary>
    Public Sub New()

        ' Passing the two callbacks means that adding an item to this set calls attach with that
        ' item and removing one calls detach, which is what keeps the child's side of the link in
        ' step without extra code at the call site.
        Me._OtherMemberCoreActivities = New EntitySet(Of OtherMemberCoreActivity)(AddressOf Me.attach_OtherMemberCoreActivities, AddressOf Me.detach_OtherMemberCoreActivities)

        Me._ProjectNIDSettingUsers = New EntitySet(Of ProjectNIDSettingUser)(AddressOf Me.attach_ProjectNIDSettingUsers, AddressOf Me.detach_ProjectNIDSettingUsers)

        Me._OfficeRequests = New EntitySet(Of OfficeRequest)(AddressOf Me.attach_OfficeRequests, AddressOf Me.detach_OfficeRequests)

        Me._OfficeRequestMemberCores = New EntitySet(Of OfficeRequestMemberCore)(AddressOf Me.attach_OfficeRequestMemberCores, AddressOf Me.detach_OfficeRequestMemberCores)

        Me._CompanyMemberForActivities = New EntitySet(Of CompanyMemberForActivity)(AddressOf Me.attach_CompanyMemberForActivities, AddressOf Me.detach_CompanyMemberForActivities)

        Me._MemberCoreActivityFreeDocs = New EntitySet(Of MemberCoreActivityFreeDoc)(AddressOf Me.attach_MemberCoreActivityFreeDocs, AddressOf Me.detach_MemberCoreActivityFreeDocs)

        Me._PlanDesignProjectNIDs = New EntitySet(Of PlanDesignProjectNID)(AddressOf Me.attach_PlanDesignProjectNIDs, AddressOf Me.detach_PlanDesignProjectNIDs)

        Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)

        Me._MemberCoreProjectGifts = New EntitySet(Of MemberCoreProjectGift)(AddressOf Me.attach_MemberCoreProjectGifts, AddressOf Me.detach_MemberCoreProjectGifts)

        Me._MemberCoreActivityLogs = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)

        ' Wired to the callbacks that set ProjectNIDCopy2 on the log, not ProjectNIDCopy1,
        ' matching the second key column.
        Me._MemberCoreActivityLogs1 = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs1, AddressOf Me.detach_MemberCoreActivityLogs1)

        Me._ExceptionProjectNIDForControllers = New EntitySet(Of ExceptionProjectNIDForController)(AddressOf Me.attach_ExceptionProjectNIDForControllers, AddressOf Me.detach_ExceptionProjectNIDForControllers)

        Me._ProjectNIDConfirms = New EntitySet(Of ProjectNIDConfirm)(AddressOf Me.attach_ProjectNIDConfirms, AddressOf Me.detach_ProjectNIDConfirms)

        Me._ProjectNIDGetConfirmFromMemberCores = New EntitySet(Of ProjectNIDGetConfirmFromMemberCore)(AddressOf Me.attach_ProjectNIDGetConfirmFromMemberCores, AddressOf Me.detach_ProjectNIDGetConfirmFromMemberCores)

        Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)

        Me._MemberCoreActivityCaches = New EntitySet(Of MemberCoreActivityCach)(AddressOf Me.attach_MemberCoreActivityCaches, AddressOf Me.detach_MemberCoreActivityCaches)

        Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)

        ' Also wired to the ProjectNIDCopy2 callbacks, for the AccordingProjectNIDCopy link of
        ' MemberCoreActivity.
        Me._MemberCoreActivities1 = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities1, AddressOf Me.detach_MemberCoreActivities1)

        Me._OwnerSanads = New EntitySet(Of OwnerSanad)(AddressOf Me.attach_OwnerSanads, AddressOf Me.detach_OwnerSanads)

        Me._ProjectNIDUnValidLogs = New EntitySet(Of ProjectNIDUnValidLog)(AddressOf Me.attach_ProjectNIDUnValidLogs, AddressOf Me.detach_ProjectNIDUnValidLogs)

        Me._MemberCoreForms = New EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms, AddressOf Me.detach_MemberCoreForms)

        Me._ProjectNIDOprationFinals = New EntitySet(Of ProjectNIDOprationFinal)(AddressOf Me.attach_ProjectNIDOprationFinals, AddressOf Me.detach_ProjectNIDOprationFinals)

        Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)

        ' EntityRef is a structure, so this gives its default value: no entity and
        ' HasLoadedOrAssignedValue False, which lets the BI_ProjectReqTypeCopy setter accept
        ' changes until a parent object is assigned or loaded.
        Me._BI_ProjectReqType = CType(Nothing, EntityRef(Of BI_ProjectReqType))

        Me._MW_DesignParamM1 = CType(Nothing, EntityRef(Of MW_DesignParamM))

        Me._MW_ProjectStatuse = CType(Nothing, EntityRef(Of MW_ProjectStatuse))

        ' Starting empty leaves the ProjectNID key freely settable on a new object until
        ' ProjectNID1 is assigned or read through a DataContext.
        Me._ProjectNID1 = CType(Nothing, EntityRef(Of ProjectNID))

        Me._MemberCore = CType(Nothing, EntityRef(Of MemberCore))

    End Sub

    ''' <summary>
    ''' The database generates this value; AutoSync OnInsert makes LINQ to SQL read it back into _ID
    ''' after the insert is submitted, so code reading ID before SubmitChanges sees the default,
    ''' which is zero.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get

        Set(ByVal value As Decimal)

            ' Setting the value it already has does nothing and raises no events, so no change is
            ' recorded for an identical assignment.
            If (Me._ID <> value) Then

                ' The changing event must fire before the field is written so a change tracker can
                ' still see the old value; reversing these two lines would leave it recording the
                ' new value as the original.
                Me.SendPropertyChanging()

                Me._ID = value

                Me.SendPropertyChanged("ID")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Foreign key to the ProjectNID parent, also reachable as the object ProjectNID1; LINQ to SQL
    ''' writes this column, not the object, to the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))

            ' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing
            ' changes nothing, while Nothing against a number counts as a change.
            If (Me._ProjectNID.Equals(value) = False) Then

                ' Once ProjectNID1 has been read or assigned, the key may no longer be edited on
                ' its own; for example, with ProjectNID1 loaded as the parent with ID 5, setting
                ' ProjectNID to 7 throws, while setting it to 5 passes the equality check above
                ' and does nothing.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then

                    ' Thrown before any event or write, so a failed assignment leaves the object
                    ' and its listeners untouched; callers should change the parent through
                    ' ProjectNID1 instead.
                    Throw New ForeignKeyReferenceAlreadyHasValueException

                End If

                Me.SendPropertyChanging()

                Me._ProjectNID = value

                Me.SendPropertyChanged("ProjectNID")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Float in the database maps to Double here, so values round-trip with binary floating-point
    ''' precision and equality is exact bit comparison through Nullable Equals.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DiffMetraj", DbType:="Float")> _
    Public Property DiffMetraj() As System.Nullable(Of Double)
        Get
            Return Me._DiffMetraj
        End Get

        Set(ByVal value As System.Nullable(Of Double))

            If (Me._DiffMetraj.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._DiffMetraj = value

                Me.SendPropertyChanged("DiffMetraj")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain nullable Int column with no parent reference, so unlike the key properties its setter
    ''' has no lock.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DiffFloor", DbType:="Int")> _
    Public Property DiffFloor() As System.Nullable(Of Integer)
        Get
            Return Me._DiffFloor
        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            If (Me._DiffFloor.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._DiffFloor = value

                Me.SendPropertyChanged("DiffFloor")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Integer key column whose parent is exposed as BI_ProjectReqType; its setter follows the same
    ''' lock rule as ProjectNID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqTypeCopy", DbType:="Int")> _
    Public Property BI_ProjectReqTypeCopy() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqTypeCopy
        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            If (Me._BI_ProjectReqTypeCopy.Equals(value) = False) Then

                ' Locked as soon as BI_ProjectReqType has been read or assigned, including an
                ' explicit assignment of Nothing, since that also counts as assigned.
                If Me._BI_ProjectReqType.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException

                End If

                Me.SendPropertyChanging()

                Me._BI_ProjectReqTypeCopy = value

                Me.SendPropertyChanged("BI_ProjectReqTypeCopy")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Maps to NVarChar(50); nothing in this setter checks the length, so an overlong string is
    ''' only met when the row is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestDateCopy", DbType:="NVarChar(50)")> _
    Public Property RequestDateCopy() As String
        Get
            Return Me._RequestDateCopy
        End Get

        Set(ByVal value As String)

            ' String.Equals compares by value and allows Nothing on either side, so setting the
            ' same text in a new string instance raises no events, while going from Nothing to any
            ' string does.
            If (String.Equals(Me._RequestDateCopy, value) = False) Then

                Me.SendPropertyChanging()

                Me._RequestDateCopy = value

                Me.SendPropertyChanged("RequestDateCopy")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Stored as a bare integer with no mapped parent, so nothing here links it to any other table
    ''' or checks its value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            If (Me._Modifier.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._Modifier = value

                Me.SendPropertyChanged("Modifier")

            End If

        End Set

    End Property

    ''' <summary>
    ''' A fixed-length NChar(10) column pads shorter text with spaces, so a value read back from the
    ''' database can differ from the one written, and String.Equals will then treat the original
    ''' text as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._ModifiedDate, value) = False) Then

                Me.SendPropertyChanging()

                Me._ModifiedDate = value

                Me.SendPropertyChanged("ModifiedDate")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Like Modifier, a plain integer column with no association in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            If (Me._Creator.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._Creator = value

                Me.SendPropertyChanged("Creator")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NVarChar(50)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._CreatedDate, value) = False) Then

                Me.SendPropertyChanging()

                Me._CreatedDate = value

                Me.SendPropertyChanged("CreatedDate")

            End If

        End Set

    End Property

    ''' <summary>
    ''' The widest text column here, NVarChar(3500); as elsewhere, length is not checked in the
    ''' setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NIDCopyComment", DbType:="NVarChar(3500)")> _
    Public Property NIDCopyComment() As String
        Get
            Return Me._NIDCopyComment
        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._NIDCopyComment, value) = False) Then

                Me.SendPropertyChanging()

                Me._NIDCopyComment = value

                Me.SendPropertyChanged("NIDCopyComment")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Nullable integer column without any range check; any Integer, or Nothing, is accepted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_YearWork", DbType:="Int")> _
    Public Property YearWork() As System.Nullable(Of Integer)
        Get
            Return Me._YearWork
        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            If (Me._YearWork.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._YearWork = value

                Me.SendPropertyChanged("YearWork")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Free-text column; the setter stores any string, including Nothing, without trimming or
    ''' validation.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNo", DbType:="NVarChar(50)")> _
    Public Property RefNo() As String
        Get
            Return Me._RefNo
        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._RefNo, value) = False) Then

                Me.SendPropertyChanging()

                Me._RefNo = value

                Me.SendPropertyChanged("RefNo")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Another Float column mapped to Nullable Double; compared exactly by Nullable Equals before
    ''' raising events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainMetrajCopy", DbType:="Float")> _
    Public Property MainMetrajCopy() As System.Nullable(Of Double)
        Get
            Return Me._MainMetrajCopy
        End Get

        Set(ByVal value As System.Nullable(Of Double))

            If (Me._MainMetrajCopy.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._MainMetrajCopy = value

                Me.SendPropertyChanged("MainMetrajCopy")

            End If

        End Set

    End Property

    ''' <summary>
    ''' NVarChar(250) text; as with all string setters here, an identical value causes no change
    ''' events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraNO", DbType:="NVarChar(250)")> _
    Public Property ExtraNO() As String
        Get
            Return Me._ExtraNO
        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._ExtraNO, value) = False) Then

                Me.SendPropertyChanging()

                Me._ExtraNO = value

                Me.SendPropertyChanged("ExtraNO")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraDate", DbType:="NVarChar(250)")> _
    Public Property ExtraDate() As String
        Get
            Return Me._ExtraDate
        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._ExtraDate, value) = False) Then

                Me.SendPropertyChanging()

                Me._ExtraDate = value

                Me.SendPropertyChanged("ExtraDate")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Column name and property name are both MW_DesignParamM, while the parent object is exposed
    ''' as MW_DesignParamM1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_DesignParamM", DbType:="SmallInt")> _
    Public Property MW_DesignParamM() As System.Nullable(Of Short)
        Get
            Return Me._MW_DesignParamM
        End Get

        Set(ByVal value As System.Nullable(Of Short))

            If (Me._MW_DesignParamM.Equals(value) = False) Then

                ' Locked once MW_DesignParamM1 has been read or assigned; change the parent
                ' through MW_DesignParamM1 after that point.
                If Me._MW_DesignParamM1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException

                End If

                Me.SendPropertyChanging()

                Me._MW_DesignParamM = value

                Me.SendPropertyChanged("MW_DesignParamM")

            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key whose parent object is exposed as MW_ProjectStatuse.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectStatuseCopy", DbType:="SmallInt")> _
    Public Property MW_ProjectStatuseCopy() As System.Nullable(Of Short)
        Get
            Return Me._MW_ProjectStatuseCopy
        End Get

        Set(ByVal value As System.Nullable(Of Short))

            If (Me._MW_ProjectStatuseCopy.Equals(value) = False) Then

                ' Same rule as the other keys: after MW_ProjectStatuse is loaded or assigned,
                ' direct edits here throw.
                If Me._MW_ProjectStatuse.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException

                End If

                Me.SendPropertyChanging()

                Me._MW_ProjectStatuseCopy = value

                Me.SendPropertyChanged("MW_ProjectStatuseCopy")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Another date kept as NVarChar(250) text rather than a date type.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalDateCopy", DbType:="NVarChar(250)")> _
    Public Property FinalDateCopy() As String
        Get
            Return Me._FinalDateCopy
        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._FinalDateCopy, value) = False) Then

                Me.SendPropertyChanging()

                Me._FinalDateCopy = value

                Me.SendPropertyChanged("FinalDateCopy")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Float column mapped to Nullable Double, with no link to any other property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DepthCopy", DbType:="Float")> _
    Public Property DepthCopy() As System.Nullable(Of Double)
        Get
            Return Me._DepthCopy
        End Get

        Set(ByVal value As System.Nullable(Of Double))

            If (Me._DepthCopy.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._DepthCopy = value

                Me.SendPropertyChanged("DepthCopy")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_WidthDefCopy", DbType:="Float")> _
    Public Property WidthDefCopy() As System.Nullable(Of Double)
        Get
            Return Me._WidthDefCopy
        End Get

        Set(ByVal value As System.Nullable(Of Double))

            If (Me._WidthDefCopy.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._WidthDefCopy = value

                Me.SendPropertyChanged("WidthDefCopy")

            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt column with no association declared in this class, so unlike MW_ProjectStatuseCopy
    ''' it has no lock.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GroupProjectTypeCopy", DbType:="SmallInt")> _
    Public Property BI_GroupProjectTypeCopy() As System.Nullable(Of Short)
        Get
            Return Me._BI_GroupProjectTypeCopy
        End Get

        Set(ByVal value As System.Nullable(Of Short))

            If (Me._BI_GroupProjectTypeCopy.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._BI_GroupProjectTypeCopy = value

                Me.SendPropertyChanged("BI_GroupProjectTypeCopy")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain text column of up to 250 characters, not tied to any parent reference.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SysProjectNIDInfoCopy", DbType:="NVarChar(250)")> _
    Public Property SysProjectNIDInfoCopy() As String
        Get
            Return Me._SysProjectNIDInfoCopy
        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._SysProjectNIDInfoCopy, value) = False) Then

                Me.SendPropertyChanging()

                Me._SysProjectNIDInfoCopy = value

                Me.SendPropertyChanged("SysProjectNIDInfoCopy")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Decimal key pointing at the MemberCore parent, exposed as the MemberCore property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSuppCopy", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSuppCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSuppCopy
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))

            If (Me._MemberCoreSuppCopy.Equals(value) = False) Then

                ' Locked once MemberCore has been read or assigned; after that, only the
                ' MemberCore setter may change this key, and it does so by writing the field
                ' directly.
                If Me._MemberCore.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException

                End If

                Me.SendPropertyChanging()

                Me._MemberCoreSuppCopy = value

                Me.SendPropertyChanged("MemberCoreSuppCopy")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Children are the OtherMemberCoreActivity rows whose ProjectNIDCopy column equals this row's
    ''' ID; the attribute alone defines the link, so a change of key name must be made here as well.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_OtherMemberCoreActivity", Storage:="_OtherMemberCoreActivities", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property OtherMemberCoreActivities() As EntitySet(Of OtherMemberCoreActivity)
        Get
            Return Me._OtherMemberCoreActivities
        End Get

        Set(ByVal value As EntitySet(Of OtherMemberCoreActivity))

            ' Assign replaces the current contents with the given items rather than swapping the
            ' set object, so the same instance stays in the field and the attach and detach
            ' callbacks fire for the items added and removed.
            Me._OtherMemberCoreActivities.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Children of type ProjectNIDSettingUser linked through their ProjectNIDCopy column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_ProjectNIDSettingUser", Storage:="_ProjectNIDSettingUsers", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property ProjectNIDSettingUsers() As EntitySet(Of ProjectNIDSettingUser)
        Get
            Return Me._ProjectNIDSettingUsers
        End Get

        Set(ByVal value As EntitySet(Of ProjectNIDSettingUser))

            Me._ProjectNIDSettingUsers.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' OfficeRequest rows linked by ProjectNIDCopy; like every set here, its getter returns the
    ''' live collection, so adding to it attaches the child at once.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_OfficeRequest", Storage:="_OfficeRequests", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property OfficeRequests() As EntitySet(Of OfficeRequest)
        Get
            Return Me._OfficeRequests
        End Get

        Set(ByVal value As EntitySet(Of OfficeRequest))

            Me._OfficeRequests.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_OfficeRequestMemberCore", Storage:="_OfficeRequestMemberCores", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property OfficeRequestMemberCores() As EntitySet(Of OfficeRequestMemberCore)
        Get
            Return Me._OfficeRequestMemberCores
        End Get

        Set(ByVal value As EntitySet(Of OfficeRequestMemberCore))

            Me._OfficeRequestMemberCores.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_CompanyMemberForActivity", Storage:="_CompanyMemberForActivities", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property CompanyMemberForActivities() As EntitySet(Of CompanyMemberForActivity)
        Get
            Return Me._CompanyMemberForActivities
        End Get

        Set(ByVal value As EntitySet(Of CompanyMemberForActivity))

            Me._CompanyMemberForActivities.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Free documents linked by ProjectNIDCopy; Assign on this property keeps the existing
    ''' collection instance.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivityFreeDoc", Storage:="_MemberCoreActivityFreeDocs", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property MemberCoreActivityFreeDocs() As EntitySet(Of MemberCoreActivityFreeDoc)
        Get
            Return Me._MemberCoreActivityFreeDocs
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreActivityFreeDoc))

            Me._MemberCoreActivityFreeDocs.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_PlanDesignProjectNID", Storage:="_PlanDesignProjectNIDs", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property PlanDesignProjectNIDs() As EntitySet(Of PlanDesignProjectNID)
        Get
            Return Me._PlanDesignProjectNIDs
        End Get

        Set(ByVal value As EntitySet(Of PlanDesignProjectNID))

            Me._PlanDesignProjectNIDs.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
        Get
            Return Me._MemberCoreTariffSanads
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreTariffSanad))

            Me._MemberCoreTariffSanads.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreProjectGift", Storage:="_MemberCoreProjectGifts", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property MemberCoreProjectGifts() As EntitySet(Of MemberCoreProjectGift)
        Get
            Return Me._MemberCoreProjectGifts
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreProjectGift))

            Me._MemberCoreProjectGifts.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' First of two log collections; this one follows the child's ProjectNIDCopy column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
        Get
            Return Me._MemberCoreActivityLogs
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreActivityLog))

            Me._MemberCoreActivityLogs.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Second log collection, joined on the child's AccordingProjectNIDCopy column; edits here set
    ''' ProjectNIDCopy2 on the child rather than ProjectNIDCopy1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivityLog1", Storage:="_MemberCoreActivityLogs1", ThisKey:="ID", OtherKey:="AccordingProjectNIDCopy")> _
    Public Property MemberCoreActivityLogs1() As EntitySet(Of MemberCoreActivityLog)
        Get
            Return Me._MemberCoreActivityLogs1
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreActivityLog))

            Me._MemberCoreActivityLogs1.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_ExceptionProjectNIDForController", Storage:="_ExceptionProjectNIDForControllers", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property ExceptionProjectNIDForControllers() As EntitySet(Of ExceptionProjectNIDForController)
        Get
            Return Me._ExceptionProjectNIDForControllers
        End Get

        Set(ByVal value As EntitySet(Of ExceptionProjectNIDForController))

            Me._ExceptionProjectNIDForControllers.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_ProjectNIDConfirm", Storage:="_ProjectNIDConfirms", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property ProjectNIDConfirms() As EntitySet(Of ProjectNIDConfirm)
        Get
            Return Me._ProjectNIDConfirms
        End Get

        Set(ByVal value As EntitySet(Of ProjectNIDConfirm))

            Me._ProjectNIDConfirms.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_ProjectNIDGetConfirmFromMemberCore", Storage:="_ProjectNIDGetConfirmFromMemberCores", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property ProjectNIDGetConfirmFromMemberCores() As EntitySet(Of ProjectNIDGetConfirmFromMemberCore)
        Get
            Return Me._ProjectNIDGetConfirmFromMemberCores
        End Get

        Set(ByVal value As EntitySet(Of ProjectNIDGetConfirmFromMemberCore))

            Me._ProjectNIDGetConfirmFromMemberCores.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
        Get
            Return Me._MemberCoreSpecializationSanads
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreSpecializationSanad))

            Me._MemberCoreSpecializationSanads.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivityCach", Storage:="_MemberCoreActivityCaches", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property MemberCoreActivityCaches() As EntitySet(Of MemberCoreActivityCach)
        Get
            Return Me._MemberCoreActivityCaches
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreActivityCach))

            Me._MemberCoreActivityCaches.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' First MemberCoreActivity collection, joined on the child's ProjectNIDCopy column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
        Get
            Return Me._MemberCoreActivities
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreActivity))

            Me._MemberCoreActivities.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Second MemberCoreActivity collection, joined on AccordingProjectNIDCopy; the two sets are
    ''' filled and edited independently.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivity1", Storage:="_MemberCoreActivities1", ThisKey:="ID", OtherKey:="AccordingProjectNIDCopy")> _
    Public Property MemberCoreActivities1() As EntitySet(Of MemberCoreActivity)
        Get
            Return Me._MemberCoreActivities1
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreActivity))

            Me._MemberCoreActivities1.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_OwnerSanad", Storage:="_OwnerSanads", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property OwnerSanads() As EntitySet(Of OwnerSanad)
        Get
            Return Me._OwnerSanads
        End Get

        Set(ByVal value As EntitySet(Of OwnerSanad))

            Me._OwnerSanads.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' The OtherKey here is ProjectMIDCopy, not ProjectNIDCopy as in the other associations, and
    ''' the query uses that name as written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_ProjectNIDUnValidLog", Storage:="_ProjectNIDUnValidLogs", ThisKey:="ID", OtherKey:="ProjectMIDCopy")> _
    Public Property ProjectNIDUnValidLogs() As EntitySet(Of ProjectNIDUnValidLog)
        Get
            Return Me._ProjectNIDUnValidLogs
        End Get

        Set(ByVal value As EntitySet(Of ProjectNIDUnValidLog))

            Me._ProjectNIDUnValidLogs.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreForm", Storage:="_MemberCoreForms", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property MemberCoreForms() As EntitySet(Of MemberCoreForm)
        Get
            Return Me._MemberCoreForms
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreForm))

            Me._MemberCoreForms.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_ProjectNIDOprationFinal", Storage:="_ProjectNIDOprationFinals", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property ProjectNIDOprationFinals() As EntitySet(Of ProjectNIDOprationFinal)
        Get
            Return Me._ProjectNIDOprationFinals
        End Get

        Set(ByVal value As EntitySet(Of ProjectNIDOprationFinal))

            Me._ProjectNIDOprationFinals.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Last child collection; like the others, it joins the child's ProjectNIDCopy column to this
    ''' row's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="ProjectNIDCopy")> _
    Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
        Get
            Return Me._MemberCoreActivityRequests
        End Get

        Set(ByVal value As EntitySet(Of MemberCoreActivityRequest))

            Me._MemberCoreActivityRequests.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as holding the key, so BI_ProjectReqTypeCopy on this row is the
    ''' column matched against the parent's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ProjectNIDCopy", Storage:="_BI_ProjectReqType", ThisKey:="BI_ProjectReqTypeCopy", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_ProjectReqType() As BI_ProjectReqType
        Get
            ' Reading Entity may run a lazy load when the object is attached to a DataContext;
            ' once that happens the matching key setter is locked.
            Return Me._BI_ProjectReqType.Entity
        End Get

        Set(ByVal value As BI_ProjectReqType)

            ' Captured before anything changes so the old parent can be unlinked after this row's
            ' own reference has been cleared.
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType.Entity

            ' Runs when the parent really changes or when no value has been loaded or assigned
            ' yet; for example, on a new object, assigning Nothing still enters, marks the
            ' reference as assigned, clears BI_ProjectReqTypeCopy and from then on locks that
            ' key's setter.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_ProjectReqType.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                ' Only unlink when there was a previous parent; a first assignment skips straight
                ' to attaching the new one.
                If (Not (previousValue) Is Nothing) Then

                    ' The reference is cleared before the old parent's collection is edited, so if
                    ' that removal calls back into this setter the guard above finds the two
                    ' values equal and stops instead of recursing.
                    Me._BI_ProjectReqType.Entity = Nothing

                    ' Removes this row from the old parent's collection so the old parent no
                    ' longer lists it.
                    previousValue.ProjectNIDCopies.Remove(Me)

                End If

                ' Setting Entity also sets the assigned flag, which is what locks
                ' BI_ProjectReqTypeCopy from this point on.
                Me._BI_ProjectReqType.Entity = value

                If (Not (value) Is Nothing) Then

                    ' Adds this row to the new parent's collection so both sides of the link agree
                    ' in memory.
                    value.ProjectNIDCopies.Add(Me)

                    ' Writes the field, not the property, because the property setter would now
                    ' throw; for example, a parent with ID 3 leaves BI_ProjectReqTypeCopy at 3
                    ' with no separate event for that column.
                    Me._BI_ProjectReqTypeCopy = CType(value.ID, System.Nullable(Of Integer))

                Else

                    ' Assigning Nothing as the parent empties the key as well, so the row is saved
                    ' with no parent.
                    Me._BI_ProjectReqTypeCopy = CType(Nothing, System.Nullable(Of Integer))

                End If

                ' Only the reference name is announced; listeners watching BI_ProjectReqTypeCopy
                ' get no PropertyChanged even though its value changed.
                Me.SendPropertyChanged("BI_ProjectReqType")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent named by the MW_DesignParamM column; it uses the suffix 1 because the column already
    ''' uses the plain name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_DesignParamM_ProjectNIDCopy", Storage:="_MW_DesignParamM1", ThisKey:="MW_DesignParamM", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_DesignParamM1() As MW_DesignParamM
        Get
            Return Me._MW_DesignParamM1.Entity
        End Get

        Set(ByVal value As MW_DesignParamM)

            Dim previousValue As MW_DesignParamM = Me._MW_DesignParamM1.Entity

            ' Same entry rule as BI_ProjectReqType: a real change or a first assignment, including
            ' of Nothing.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_DesignParamM1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    ' Cleared before the old parent's collection is edited so that any callback
                    ' into this setter stops at the guard.
                    Me._MW_DesignParamM1.Entity = Nothing

                    previousValue.ProjectNIDCopies.Remove(Me)

                End If

                Me._MW_DesignParamM1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.ProjectNIDCopies.Add(Me)

                    ' Writes the SmallInt key field directly, since its property setter is locked
                    ' once this reference is assigned.
                    Me._MW_DesignParamM = CType(value.ID, System.Nullable(Of Short))

                Else

                    Me._MW_DesignParamM = CType(Nothing, System.Nullable(Of Short))

                End If

                ' Announces MW_DesignParamM1 only, not the MW_DesignParamM column that also
                ' changed.
                Me.SendPropertyChanged("MW_DesignParamM1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent named by MW_ProjectStatuseCopy, linked to the parent's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectStatuse_ProjectNIDCopy", Storage:="_MW_ProjectStatuse", ThisKey:="MW_ProjectStatuseCopy", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_ProjectStatuse() As MW_ProjectStatuse
        Get
            Return Me._MW_ProjectStatuse.Entity
        End Get

        Set(ByVal value As MW_ProjectStatuse)

            Dim previousValue As MW_ProjectStatuse = Me._MW_ProjectStatuse.Entity

            ' Enters on a changed parent or on the first assignment; equal parents that are
            ' already assigned cause no events.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_ProjectStatuse.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    Me._MW_ProjectStatuse.Entity = Nothing

                    previousValue.ProjectNIDCopies.Remove(Me)

                End If

                Me._MW_ProjectStatuse.Entity = value

                If (Not (value) Is Nothing) Then

                    value.ProjectNIDCopies.Add(Me)

                    ' Writes the raw key directly from the parent's ID, bypassing the locked
                    ' MW_ProjectStatuseCopy setter.
                    Me._MW_ProjectStatuseCopy = CType(value.ID, System.Nullable(Of Short))

                Else

                    Me._MW_ProjectStatuseCopy = CType(Nothing, System.Nullable(Of Short))

                End If

                Me.SendPropertyChanged("MW_ProjectStatuse")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent named by the ProjectNID column; exposed as ProjectNID1 because the key column already
    ''' has the plain name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_ProjectNIDCopy", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get

        Set(ByVal value As ProjectNID)

            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity

            If ((Object.Equals(previousValue, value) = False) OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    ' Cleared first, as in the other reference setters, so a callback from the old
                    ' parent's collection cannot loop back into this code.
                    Me._ProjectNID1.Entity = Nothing

                    previousValue.ProjectNIDCopies.Remove(Me)

                End If

                Me._ProjectNID1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.ProjectNIDCopies.Add(Me)

                    ' Writes _ProjectNID directly; through the property this would throw, because
                    ' the reference has just been assigned.
                    Me._ProjectNID = CType(value.ID, System.Nullable(Of Decimal))

                Else

                    Me._ProjectNID = CType(Nothing, System.Nullable(Of Decimal))

                End If

                ' Only ProjectNID1 is announced; ProjectNID changed too, but no event names it.
                Me.SendPropertyChanged("ProjectNID1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent named by MemberCoreSuppCopy; this is the only reference whose key name does not
    ''' follow the reference name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_ProjectNIDCopy", Storage:="_MemberCore", ThisKey:="MemberCoreSuppCopy", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore() As MemberCore
        Get
            Return Me._MemberCore.Entity
        End Get

        Set(ByVal value As MemberCore)

            Dim previousValue As MemberCore = Me._MemberCore.Entity

            ' Same entry rule as the other references: a real change or a first assignment.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    Me._MemberCore.Entity = Nothing

                    previousValue.ProjectNIDCopies.Remove(Me)

                End If

                Me._MemberCore.Entity = value

                If (Not (value) Is Nothing) Then

                    value.ProjectNIDCopies.Add(Me)

                    ' Writes MemberCoreSuppCopy directly from the parent's ID, since its setter is
                    ' locked once MemberCore is assigned.
                    Me._MemberCoreSuppCopy = CType(value.ID, System.Nullable(Of Decimal))

                Else

                    Me._MemberCoreSuppCopy = CType(Nothing, System.Nullable(Of Decimal))

                End If

                ' Announces MemberCore only; listeners on MemberCoreSuppCopy are not told.
                Me.SendPropertyChanged("MemberCore")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Raised before each real change, through SendPropertyChanging, with the shared args instance.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after each real change with the changed property's name, or for references with the
    ''' reference name and not the key column.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a subclass can add work before each change, but every setter and every attach
    ''' and detach callback depends on this call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()

        ' PropertyChangingEvent is the delegate field VB creates for the event; checking it avoids
        ' raising when nothing is subscribed.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then

            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

        End If

    End Sub

    ''' <summary>
    ''' Called after each write with the name of the changed property; also overridable.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)

        If ((Me.PropertyChangedEvent Is Nothing) = False) Then

            ' Builds a new args object on every call, since the name differs from property to
            ' property.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

        End If

    End Sub

    ''' <summary>
    ''' Called by the EntitySet whenever an item is added to OtherMemberCoreActivities; it announces
    ''' a change on this object, then points the child's ProjectNIDCopy1 reference back here.
    ''' </summary>
    Private Sub attach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    ''' <summary>
    ''' Called when an item leaves the set; clearing the child's reference is what empties that
    ''' child's link to this row.
    ''' </summary>
    Private Sub detach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    ''' <summary>
    ''' Same pattern for ProjectNIDSettingUsers: mark this object as changing, then set the child's
    ''' back-reference.
    ''' </summary>
    Private Sub attach_ProjectNIDSettingUsers(ByVal entity As ProjectNIDSettingUser)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_ProjectNIDSettingUsers(ByVal entity As ProjectNIDSettingUser)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_OfficeRequests(ByVal entity As OfficeRequest)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_OfficeRequests(ByVal entity As OfficeRequest)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_OfficeRequestMemberCores(ByVal entity As OfficeRequestMemberCore)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_OfficeRequestMemberCores(ByVal entity As OfficeRequestMemberCore)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    ''' <summary>
    ''' For the second log collection the back-reference is ProjectNIDCopy2, which matches the
    ''' AccordingProjectNIDCopy key rather than ProjectNIDCopy.
    ''' </summary>
    Private Sub attach_MemberCoreActivityLogs1(ByVal entity As MemberCoreActivityLog)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy2 = Me

    End Sub

    ''' <summary>
    ''' Clears ProjectNIDCopy2, leaving the log's other link to a ProjectNIDCopy untouched.
    ''' </summary>
    Private Sub detach_MemberCoreActivityLogs1(ByVal entity As MemberCoreActivityLog)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy2 = Nothing

    End Sub

    Private Sub attach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_ProjectNIDConfirms(ByVal entity As ProjectNIDConfirm)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_ProjectNIDConfirms(ByVal entity As ProjectNIDConfirm)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_ProjectNIDGetConfirmFromMemberCores(ByVal entity As ProjectNIDGetConfirmFromMemberCore)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_ProjectNIDGetConfirmFromMemberCores(ByVal entity As ProjectNIDGetConfirmFromMemberCore)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_MemberCoreActivityCaches(ByVal entity As MemberCoreActivityCach)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_MemberCoreActivityCaches(ByVal entity As MemberCoreActivityCach)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    ''' <summary>
    ''' Second MemberCoreActivity collection: sets ProjectNIDCopy2 so the child's
    ''' AccordingProjectNIDCopy link is the one that changes.
    ''' </summary>
    Private Sub attach_MemberCoreActivities1(ByVal entity As MemberCoreActivity)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy2 = Me

    End Sub

    ''' <summary>
    ''' Clears only ProjectNIDCopy2, leaving the child's ProjectNIDCopy1 link as it was.
    ''' </summary>
    Private Sub detach_MemberCoreActivities1(ByVal entity As MemberCoreActivity)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy2 = Nothing

    End Sub

    Private Sub attach_OwnerSanads(ByVal entity As OwnerSanad)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_OwnerSanads(ByVal entity As OwnerSanad)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    ''' <summary>
    ''' ProjectNIDUnValidLog names its back-reference ProjectNIDCopy, with no numeric suffix, unlike
    ''' the other child types here.
    ''' </summary>
    Private Sub attach_ProjectNIDUnValidLogs(ByVal entity As ProjectNIDUnValidLog)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy = Me

    End Sub

    ''' <summary>
    ''' Clears that back-reference when the log is removed from ProjectNIDUnValidLogs.
    ''' </summary>
    Private Sub detach_ProjectNIDUnValidLogs(ByVal entity As ProjectNIDUnValidLog)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy = Nothing

    End Sub

    Private Sub attach_MemberCoreForms(ByVal entity As MemberCoreForm)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_MemberCoreForms(ByVal entity As MemberCoreForm)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    Private Sub attach_ProjectNIDOprationFinals(ByVal entity As ProjectNIDOprationFinal)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    Private Sub detach_ProjectNIDOprationFinals(ByVal entity As ProjectNIDOprationFinal)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

    ''' <summary>
    ''' Last attach callback; like the others, it announces the change here before linking the
    ''' child.
    ''' </summary>
    Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Me

    End Sub

    ''' <summary>
    ''' Removing a request from the set clears its ProjectNIDCopy1 back-reference.
    ''' </summary>
    Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)

        Me.SendPropertyChanging()

        entity.ProjectNIDCopy1 = Nothing

    End Sub

End Class
