' Maps one row of the dbo.OwnerPlanRequest table for LINQ to SQL. Each column property writes to a
' private backing field, and raises PropertyChanging before and PropertyChanged after the write,
' but only when the value really differs; a tracking DataContext learns from these events what to
' update. Four EntitySet collections hold child rows whose key matches this ID, and their attach
' and detach callbacks set each child's back-reference. Six EntityRef parents are each paired with
' a raw key field. Setting a parent rewrites the key and moves this row between the parents'
' OwnerPlanRequests collections, while setting the raw key directly is refused once its parent
' reference is loaded or assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' The table name ties the class to its SQL table. Only members that carry ColumnAttribute or
''' AssociationAttribute take part in queries and SubmitChanges, so the two Extra_ auto-properties
''' at the end of the class exist in memory only.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerPlanRequest")>
Public Class OwnerPlanRequest
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One args object serves every PropertyChanging raise on every instance, so it is allocated
    ''' once. A handler cannot learn from it which property is about to change; only PropertyChanged
    ''' carries the property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing store for the identity key. A new entity holds 0 here until SubmitChanges inserts
    ''' the row; AutoSync.OnInsert then copies the generated value back in.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Raw key for the OwnerRegisterInfo1 parent, and it must agree with _OwnerRegisterInfo1. The
    ''' OwnerRegisterInfo1 setter writes this field directly, so the key and the reference are
    ''' updated together.
    ''' </summary>
    Private _OwnerRegisterInfo As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Non-nullable key for the ProjectNID1 parent. As a Decimal it defaults to 0, and clearing
    ''' ProjectNID1 also puts 0 back here.
    ''' </summary>
    Private _ProjectNID As Decimal

    Private _NID As String

    Private _PreNID As String

    Private _StructureType As String

    ''' <summary>
    ''' Kept as text rather than a date type. The NChar(10) column is fixed-width, so a shorter
    ''' value read back from SQL Server comes padded with trailing spaces.
    ''' </summary>
    Private _RequestDate As String

    Private _RequestTime As String

    ''' <summary>
    ''' Free-form text of up to 50 characters; nothing in this class parses it or checks its format.
    ''' </summary>
    Private _ConfirmPayDateTime As String

    ''' <summary>
    ''' Raw SmallInt key for the MW_PlanOwnerProjectType1 parent; that reference's setter keeps it
    ''' in step.
    ''' </summary>
    Private _MW_PlanOwnerProjectType As System.Nullable(Of Short)

    Private _OwnerCount As System.Nullable(Of Short)

    Private _RegMainPlak As String

    Private _RegSubPlak As String

    Private _Plak As String

    Private _OrganNO As String

    Private _CountOfUnitExtra As System.Nullable(Of Integer)

    Private _ParkingFloorCount As System.Nullable(Of Integer)

    Private _StoreCount As System.Nullable(Of Integer)

    Private _RefNO As String

    Private _BI_City As System.Nullable(Of Integer)

    ''' <summary>
    ''' The nullable doubles hold Nothing when the column is NULL, which is distinct from 0.0.
    ''' </summary>
    Private _SMetraj As System.Nullable(Of Double)

    Private _PhoneProject As String

    Private _AddressProject As String

    Private _MainMetraj As System.Nullable(Of Double)

    Private _CountFloor As System.Nullable(Of Integer)

    Private _UnitCount As System.Nullable(Of Integer)

    Private _MobileProjectSecond As String

    ''' <summary>
    ''' Plain Int column with no mapped association, so changing it never touches another entity.
    ''' </summary>
    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _MW_ProjectOwnerType As System.Nullable(Of Short)

    Private _PostalCode As String

    Private _MW_FloorType As System.Nullable(Of Short)

    Private _MW_OwnerProjectIncludeUnderFloor As System.Nullable(Of Short)

    Private _Description As String

    Private _AdminComment As String

    Private _UnderFloor As System.Nullable(Of Short)

    Private _FinalInfo As String

    Private _PlanFileURL As String

    Private _PlanFileDateAndTime As String

    ''' <summary>
    ''' Raw key for the BI_RegisterOrganType1 parent. The reference setter writes here directly and
    ''' does not go through the guarded public property.
    ''' </summary>
    Private _BI_RegisterOrganType As System.Nullable(Of Integer)

    Private _MetrajCommercial As System.Nullable(Of Double)

    Private _MetrajNoneCommercial As System.Nullable(Of Double)

    Private _MetrajOfficial As System.Nullable(Of Double)

    Private _DeviceID As String

    Private _ShPayanekar As String

    Private _DatePayanekar As String

    Private _Mantage As System.Nullable(Of Short)

    ''' <summary>
    ''' Raw key for the MW_PlanRefToMemberType1 parent; it is updated whenever that reference is
    ''' assigned.
    ''' </summary>
    Private _MW_PlanRefToMemberType As System.Nullable(Of Short)

    Private _LetterNo As String

    Private _LetterDate As String

    Private _BI_EsRegion As System.Nullable(Of Integer)

    Private _NationalCode As String

    ''' <summary>
    ''' The child collections are created once in the constructor and never replaced. Their setters
    ''' use Assign, so the attach and detach callbacks wired in the constructor stay in force.
    ''' </summary>
    Private _OwnerPlanProjectFiles As EntitySet(Of OwnerPlanProjectFile)

    Private _PlanOwnerStructureTypes As EntitySet(Of PlanOwnerStructureType)

    Private _PlanRequests As EntitySet(Of PlanRequest)

    Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)

    ''' <summary>
    ''' EntityRef holders for the six parent rows. Until a parent is loaded or assigned,
    ''' HasLoadedOrAssignedValue is False, and only then can the matching raw key property be set
    ''' freely.
    ''' </summary>
    Private _BI_RegisterOrganType1 As EntityRef(Of BI_RegisterOrganType)

    Private _MW_PlanOwnerProjectType1 As EntityRef(Of MW_PlanOwnerProjectType)

    Private _MW_PlanRefToMemberType1 As EntityRef(Of MW_PlanRefToMemberType)

    Private _MW_ProjectOwnerType1 As EntityRef(Of MW_ProjectOwnerType)

    Private _OwnerRegisterInfo1 As EntityRef(Of OwnerRegisterInfo)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    ''' <summary>
    ''' Builds the relationship holders before any property is touched. Each EntitySet gets this
    ''' instance's attach and detach handlers: adding a child to a collection sets the child's
    ''' OwnerPlanRequest1 to this entity, and removing it sets that back to Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._OwnerPlanProjectFiles = New EntitySet(Of OwnerPlanProjectFile)(AddressOf Me.attach_OwnerPlanProjectFiles, AddressOf Me.detach_OwnerPlanProjectFiles)
        Me._PlanOwnerStructureTypes = New EntitySet(Of PlanOwnerStructureType)(AddressOf Me.attach_PlanOwnerStructureTypes, AddressOf Me.detach_PlanOwnerStructureTypes)
        Me._PlanRequests = New EntitySet(Of PlanRequest)(AddressOf Me.attach_PlanRequests, AddressOf Me.detach_PlanRequests)
        Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
        ' The parent references start empty and unassigned. A DataContext may later give them a
        ' deferred source to load from, and assigning one through its property marks it as
        ' assigned.
        Me._BI_RegisterOrganType1 = New EntityRef(Of BI_RegisterOrganType)
        Me._MW_PlanOwnerProjectType1 = New EntityRef(Of MW_PlanOwnerProjectType)
        Me._MW_PlanRefToMemberType1 = New EntityRef(Of MW_PlanRefToMemberType)
        Me._MW_ProjectOwnerType1 = New EntityRef(Of MW_ProjectOwnerType)
        Me._OwnerRegisterInfo1 = New EntityRef(Of OwnerRegisterInfo)
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)
    End Sub

    ''' <summary>
    ''' Identity primary key generated by the database. IsDbGenerated leaves it out of the INSERT,
    ''' and AutoSync.OnInsert reads the new value back into _ID after the insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Writes and notifies only when the value differs. Assigning the current value again
            ' raises no events and leaves the entity unchanged in the tracker.
            If ((Me._ID = value) = False) Then
                ' PropertyChanging must fire before the field changes. A tracking DataContext
                ' takes its snapshot of the original values from this event; raising it after the
                ' write would record the new value as the original.
                Me.SendPropertyChanging()
                Me._ID = value
                ' PropertyChanged names the property, unlike the shared args used for
                ' PropertyChanging.
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable key column that refers to the parent reached through the OwnerRegisterInfo1
    ''' association.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerRegisterInfo", DbType:="Decimal(36,0)")>
    Public Property OwnerRegisterInfo() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerRegisterInfo
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable comparison: Nothing equals Nothing, while Nothing against 5, or 5 against
            ' 6, counts as a change.
            If (Me._OwnerRegisterInfo.Equals(value) = False) Then
                ' Once OwnerRegisterInfo1 has been loaded or assigned, the key can only change
                ' through that reference, and a direct change throws
                ' ForeignKeyReferenceAlreadyHasValueException. For example, after reading
                ' OwnerRegisterInfo1, setting this to 7 when it held 3 throws. Setting it to 3
                ' again passes, because the guard sits inside the inequality check.
                If Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._OwnerRegisterInfo = value
                Me.SendPropertyChanged("OwnerRegisterInfo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Required key into the ProjectNID parent. As a plain Decimal it cannot hold Nothing, so a
    ''' value never set goes to the database as 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0) NOT NULL")>
    Public Property ProjectNID() As Decimal
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ProjectNID = value) = False) Then
                ' The same guard as the other parent keys: after ProjectNID1 has been loaded or
                ' assigned, this setter throws, and the parent has to be changed through
                ' ProjectNID1 instead.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter pattern for text columns. The two-argument String.Equals accepts Nothing on
    ''' either side and compares ordinally, so changing "abc" to "ABC" counts as a change and raises
    ''' both events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(50)")>
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NID, value) = False) Then
                Me.SendPropertyChanging()
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Separate NVarChar(50) text beside NID; the class never compares or derives one from the
    ''' other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PreNID", DbType:="NVarChar(50)")>
    Public Property PreNID() As String
        Get
            Return Me._PreNID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PreNID, value) = False) Then
                Me.SendPropertyChanging()
                Me._PreNID = value
                Me.SendPropertyChanged("PreNID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sized NVarChar(2500), much wider than most text columns here. The setter does not check
    ''' length, so any limit is enforced only by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StructureType", DbType:="NVarChar(2500)")>
    Public Property StructureType() As String
        Get
            Return Me._StructureType
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._StructureType, value) = False) Then
                Me.SendPropertyChanging()
                Me._StructureType = value
                Me.SendPropertyChanged("StructureType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False declares the column required to LINQ to SQL, but the setter accepts Nothing
    ''' like any other string and does no check of its own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestDate", DbType:="NChar(10) NOT NULL", CanBeNull:=False)>
    Public Property RequestDate() As String
        Get
            Return Me._RequestDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RequestDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._RequestDate = value
                Me.SendPropertyChanged("RequestDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Paired with RequestDate as a second fixed-width, required NChar(10) column. The two are
    ''' stored and compared as separate strings and are never combined here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestTime", DbType:="NChar(10) NOT NULL", CanBeNull:=False)>
    Public Property RequestTime() As String
        Get
            Return Me._RequestTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RequestTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._RequestTime = value
                Me.SendPropertyChanged("RequestTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds date and time together in one NVarChar(50) text, unlike the RequestDate and
    ''' RequestTime pair.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmPayDateTime", DbType:="NVarChar(50)")>
    Public Property ConfirmPayDateTime() As String
        Get
            Return Me._ConfirmPayDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmPayDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmPayDateTime = value
                Me.SendPropertyChanged("ConfirmPayDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key for the MW_PlanOwnerProjectType1 parent, stored as SmallInt and therefore held as a
    ''' Short.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_PlanOwnerProjectType", DbType:="SmallInt")>
    Public Property MW_PlanOwnerProjectType() As System.Nullable(Of Short)
        Get
            Return Me._MW_PlanOwnerProjectType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_PlanOwnerProjectType.Equals(value) = False) Then
                ' Refuses a direct key change once the parent reference is in use, so the key and
                ' the reference cannot name different rows.
                If Me._MW_PlanOwnerProjectType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_PlanOwnerProjectType = value
                Me.SendPropertyChanged("MW_PlanOwnerProjectType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain SmallInt column with no association. Unlike the key properties, it has no reference
    ''' guard and can be set at any time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerCount", DbType:="SmallInt")>
    Public Property OwnerCount() As System.Nullable(Of Short)
        Get
            Return Me._OwnerCount
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._OwnerCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._OwnerCount = value
                Me.SendPropertyChanged("OwnerCount")
            End If
        End Set
    End Property

    ''' <summary>
    ''' RegMainPlak, RegSubPlak and Plak are three separate NVarChar(250) columns; the class stores
    ''' them independently and neither combines nor validates them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegMainPlak", DbType:="NVarChar(250)")>
    Public Property RegMainPlak() As String
        Get
            Return Me._RegMainPlak
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RegMainPlak, value) = False) Then
                Me.SendPropertyChanging()
                Me._RegMainPlak = value
                Me.SendPropertyChanged("RegMainPlak")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegSubPlak", DbType:="NVarChar(250)")>
    Public Property RegSubPlak() As String
        Get
            Return Me._RegSubPlak
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RegSubPlak, value) = False) Then
                Me.SendPropertyChanging()
                Me._RegSubPlak = value
                Me.SendPropertyChanged("RegSubPlak")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Plak", DbType:="NVarChar(250)")>
    Public Property Plak() As String
        Get
            Return Me._Plak
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Plak, value) = False) Then
                Me.SendPropertyChanging()
                Me._Plak = value
                Me.SendPropertyChanged("Plak")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrganNO", DbType:="NVarChar(250)")>
    Public Property OrganNO() As String
        Get
            Return Me._OrganNO
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._OrganNO, value) = False) Then
                Me.SendPropertyChanging()
                Me._OrganNO = value
                Me.SendPropertyChanged("OrganNO")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column with no reference. Assigning Nothing stores SQL NULL, which is distinct
    ''' from 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountOfUnitExtra", DbType:="Int")>
    Public Property CountOfUnitExtra() As System.Nullable(Of Integer)
        Get
            Return Me._CountOfUnitExtra
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._CountOfUnitExtra.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CountOfUnitExtra = value
                Me.SendPropertyChanged("CountOfUnitExtra")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParkingFloorCount", DbType:="Int")>
    Public Property ParkingFloorCount() As System.Nullable(Of Integer)
        Get
            Return Me._ParkingFloorCount
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ParkingFloorCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ParkingFloorCount = value
                Me.SendPropertyChanged("ParkingFloorCount")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StoreCount", DbType:="Int")>
    Public Property StoreCount() As System.Nullable(Of Integer)
        Get
            Return Me._StoreCount
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._StoreCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._StoreCount = value
                Me.SendPropertyChanged("StoreCount")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNO", DbType:="NVarChar(250)")>
    Public Property RefNO() As String
        Get
            Return Me._RefNO
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RefNO, value) = False) Then
                Me.SendPropertyChanging()
                Me._RefNO = value
                Me.SendPropertyChanged("RefNO")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No association is mapped for this column, even though it shares the BI_ prefix with
    ''' BI_RegisterOrganType, so it is a bare number with no parent entity and no guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_City.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Float maps to Double, and Equals compares exact binary values. For example, 0.1 + 0.2
    ''' (0.30000000000000004) against a stored 0.3 counts as a change and raises the events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SMetraj", DbType:="Float")>
    Public Property SMetraj() As System.Nullable(Of Double)
        Get
            Return Me._SMetraj
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._SMetraj.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SMetraj = value
                Me.SendPropertyChanged("SMetraj")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PhoneProject", DbType:="NVarChar(50)")>
    Public Property PhoneProject() As String
        Get
            Return Me._PhoneProject
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PhoneProject, value) = False) Then
                Me.SendPropertyChanging()
                Me._PhoneProject = value
                Me.SendPropertyChanged("PhoneProject")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressProject", DbType:="NVarChar(250)")>
    Public Property AddressProject() As String
        Get
            Return Me._AddressProject
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AddressProject, value) = False) Then
                Me.SendPropertyChanging()
                Me._AddressProject = value
                Me.SendPropertyChanged("AddressProject")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainMetraj", DbType:="Float")>
    Public Property MainMetraj() As System.Nullable(Of Double)
        Get
            Return Me._MainMetraj
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._MainMetraj.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MainMetraj = value
                Me.SendPropertyChanged("MainMetraj")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountFloor", DbType:="Int")>
    Public Property CountFloor() As System.Nullable(Of Integer)
        Get
            Return Me._CountFloor
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._CountFloor.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CountFloor = value
                Me.SendPropertyChanged("CountFloor")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitCount", DbType:="Int")>
    Public Property UnitCount() As System.Nullable(Of Integer)
        Get
            Return Me._UnitCount
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._UnitCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._UnitCount = value
                Me.SendPropertyChanged("UnitCount")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MobileProjectSecond", DbType:="NVarChar(50)")>
    Public Property MobileProjectSecond() As String
        Get
            Return Me._MobileProjectSecond
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MobileProjectSecond, value) = False) Then
                Me.SendPropertyChanging()
                Me._MobileProjectSecond = value
                Me.SendPropertyChanged("MobileProjectSecond")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Modifier, Creator, ModifiedDate and CreatedDate are never filled by this class; any values
    ''' come from the caller before submission.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>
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
    ''' Same fixed-width NChar(10) text form as RequestDate, so short values read back padded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>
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
    ''' Key for the MW_ProjectOwnerType1 parent, guarded like the other parent keys.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectOwnerType", DbType:="SmallInt")>
    Public Property MW_ProjectOwnerType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ProjectOwnerType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ProjectOwnerType.Equals(value) = False) Then
                If Me._MW_ProjectOwnerType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_ProjectOwnerType = value
                Me.SendPropertyChanged("MW_ProjectOwnerType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PostalCode", DbType:="NChar(10)")>
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PostalCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._PostalCode = value
                Me.SendPropertyChanged("PostalCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the MW_ columns that have a matching EntityRef, this SmallInt has no association, so
    ''' its setter has no reference check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FloorType", DbType:="SmallInt")>
    Public Property MW_FloorType() As System.Nullable(Of Short)
        Get
            Return Me._MW_FloorType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_FloorType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_FloorType = value
                Me.SendPropertyChanged("MW_FloorType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Also unassociated. It is stored alongside UnderFloor, but the class does not link the two
    ''' values in any way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_OwnerProjectIncludeUnderFloor", DbType:="SmallInt")>
    Public Property MW_OwnerProjectIncludeUnderFloor() As System.Nullable(Of Short)
        Get
            Return Me._MW_OwnerProjectIncludeUnderFloor
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_OwnerProjectIncludeUnderFloor.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_OwnerProjectIncludeUnderFloor = value
                Me.SendPropertyChanged("MW_OwnerProjectIncludeUnderFloor")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' AdminComment, StructureType and DeviceID share the widest text size in this class,
    ''' NVarChar(2500).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminComment", DbType:="NVarChar(2500)")>
    Public Property AdminComment() As String
        Get
            Return Me._AdminComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AdminComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._AdminComment = value
                Me.SendPropertyChanged("AdminComment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnderFloor", DbType:="SmallInt")>
    Public Property UnderFloor() As System.Nullable(Of Short)
        Get
            Return Me._UnderFloor
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._UnderFloor.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._UnderFloor = value
                Me.SendPropertyChanged("UnderFloor")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalInfo", DbType:="NVarChar(250)")>
    Public Property FinalInfo() As String
        Get
            Return Me._FinalInfo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FinalInfo, value) = False) Then
                Me.SendPropertyChanging()
                Me._FinalInfo = value
                Me.SendPropertyChanged("FinalInfo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only the text is stored; nothing here opens, reads or checks what it names.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanFileURL", DbType:="NVarChar(250)")>
    Public Property PlanFileURL() As String
        Get
            Return Me._PlanFileURL
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PlanFileURL, value) = False) Then
                Me.SendPropertyChanging()
                Me._PlanFileURL = value
                Me.SendPropertyChanged("PlanFileURL")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanFileDateAndTime", DbType:="NVarChar(250)")>
    Public Property PlanFileDateAndTime() As String
        Get
            Return Me._PlanFileDateAndTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PlanFileDateAndTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._PlanFileDateAndTime = value
                Me.SendPropertyChanged("PlanFileDateAndTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key for the BI_RegisterOrganType1 parent. It is Int here, while the MW_ keys are SmallInt
    ''' and the OwnerRegisterInfo and ProjectNID keys are Decimal(36,0).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_RegisterOrganType", DbType:="Int")>
    Public Property BI_RegisterOrganType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_RegisterOrganType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_RegisterOrganType.Equals(value) = False) Then
                If Me._BI_RegisterOrganType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_RegisterOrganType = value
                Me.SendPropertyChanged("BI_RegisterOrganType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The three Metraj columns are independent Floats; no total or relation between them is
    ''' computed or enforced here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajCommercial", DbType:="Float")>
    Public Property MetrajCommercial() As System.Nullable(Of Double)
        Get
            Return Me._MetrajCommercial
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._MetrajCommercial.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MetrajCommercial = value
                Me.SendPropertyChanged("MetrajCommercial")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajNoneCommercial", DbType:="Float")>
    Public Property MetrajNoneCommercial() As System.Nullable(Of Double)
        Get
            Return Me._MetrajNoneCommercial
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._MetrajNoneCommercial.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MetrajNoneCommercial = value
                Me.SendPropertyChanged("MetrajNoneCommercial")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajOfficial", DbType:="Float")>
    Public Property MetrajOfficial() As System.Nullable(Of Double)
        Get
            Return Me._MetrajOfficial
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._MetrajOfficial.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MetrajOfficial = value
                Me.SendPropertyChanged("MetrajOfficial")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeviceID", DbType:="NVarChar(2500)")>
    Public Property DeviceID() As String
        Get
            Return Me._DeviceID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DeviceID, value) = False) Then
                Me.SendPropertyChanging()
                Me._DeviceID = value
                Me.SendPropertyChanged("DeviceID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShPayanekar", DbType:="NVarChar(250)")>
    Public Property ShPayanekar() As String
        Get
            Return Me._ShPayanekar
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShPayanekar, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShPayanekar = value
                Me.SendPropertyChanged("ShPayanekar")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatePayanekar", DbType:="NVarChar(250)")>
    Public Property DatePayanekar() As String
        Get
            Return Me._DatePayanekar
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DatePayanekar, value) = False) Then
                Me.SendPropertyChanging()
                Me._DatePayanekar = value
                Me.SendPropertyChanged("DatePayanekar")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mantage", DbType:="SmallInt")>
    Public Property Mantage() As System.Nullable(Of Short)
        Get
            Return Me._Mantage
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._Mantage.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Mantage = value
                Me.SendPropertyChanged("Mantage")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key for the MW_PlanRefToMemberType1 parent; a direct change is refused once that reference
    ''' is loaded or assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_PlanRefToMemberType", DbType:="SmallInt")>
    Public Property MW_PlanRefToMemberType() As System.Nullable(Of Short)
        Get
            Return Me._MW_PlanRefToMemberType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_PlanRefToMemberType.Equals(value) = False) Then
                If Me._MW_PlanRefToMemberType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_PlanRefToMemberType = value
                Me.SendPropertyChanged("MW_PlanRefToMemberType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(250)")>
    Public Property LetterNo() As String
        Get
            Return Me._LetterNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LetterNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._LetterNo = value
                Me.SendPropertyChanged("LetterNo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterDate", DbType:="NVarChar(250)")>
    Public Property LetterDate() As String
        Get
            Return Me._LetterDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LetterDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._LetterDate = value
                Me.SendPropertyChanged("LetterDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain Int with no mapped association, like BI_City, so it can change at any time without a
    ''' guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EsRegion", DbType:="Int")>
    Public Property BI_EsRegion() As System.Nullable(Of Integer)
        Get
            Return Me._BI_EsRegion
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_EsRegion.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BI_EsRegion = value
                Me.SendPropertyChanged("BI_EsRegion")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as NVarChar(250) text, so any leading zeros are kept exactly as assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NationalCode", DbType:="NVarChar(250)")>
    Public Property NationalCode() As String
        Get
            Return Me._NationalCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NationalCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._NationalCode = value
                Me.SendPropertyChanged("NationalCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One-to-many children: the rows whose OwnerPlanRequest column equals this ID. Under a
    ''' DataContext with deferred loading, the set is filled on first access. The setter uses
    ''' Assign, which keeps the set instance and the callbacks bound in the constructor.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerPlanRequest_OwnerPlanProjectFile", Storage:="_OwnerPlanProjectFiles", ThisKey:="ID", OtherKey:="OwnerPlanRequest")>
    Public Property OwnerPlanProjectFiles() As EntitySet(Of OwnerPlanProjectFile)
        Get
            Return Me._OwnerPlanProjectFiles
        End Get
        Set(ByVal value As EntitySet(Of OwnerPlanProjectFile))
            Me._OwnerPlanProjectFiles.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Same ThisKey and OtherKey shape as OwnerPlanProjectFiles; adding an item here runs
    ''' attach_PlanOwnerStructureTypes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerPlanRequest_PlanOwnerStructureType", Storage:="_PlanOwnerStructureTypes", ThisKey:="ID", OtherKey:="OwnerPlanRequest")>
    Public Property PlanOwnerStructureTypes() As EntitySet(Of PlanOwnerStructureType)
        Get
            Return Me._PlanOwnerStructureTypes
        End Get
        Set(ByVal value As EntitySet(Of PlanOwnerStructureType))
            Me._PlanOwnerStructureTypes.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Children linked by their OwnerPlanRequest column to this ID; attach_PlanRequests and
    ''' detach_PlanRequests keep each child's back-reference in step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerPlanRequest_PlanRequest", Storage:="_PlanRequests", ThisKey:="ID", OtherKey:="OwnerPlanRequest")>
    Public Property PlanRequests() As EntitySet(Of PlanRequest)
        Get
            Return Me._PlanRequests
        End Get
        Set(ByVal value As EntitySet(Of PlanRequest))
            Me._PlanRequests.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Fourth child collection, keyed the same way and wired to its own attach and detach handlers.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerPlanRequest_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="OwnerPlanRequest")>
    Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
        Get
            Return Me._MemberCoreActivitySanads
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreActivitySanad))
            Me._MemberCoreActivitySanads.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Parent side of the BI_RegisterOrganType key; IsForeignKey marks this row as the one that
    ''' holds the key. The getter returns whatever the EntityRef holds, loading it on first access
    ''' when a DataContext supplied a source.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RegisterOrganType_OwnerPlanRequest", Storage:="_BI_RegisterOrganType1", ThisKey:="BI_RegisterOrganType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_RegisterOrganType1() As BI_RegisterOrganType
        Get
            Return Me._BI_RegisterOrganType1.Entity
        End Get
        Set(ByVal value As BI_RegisterOrganType)
            Dim previousValue As BI_RegisterOrganType = Me._BI_RegisterOrganType1.Entity
            ' Proceeds when the parent really changes, or when the reference was never loaded or
            ' assigned. The second case lets a first assignment, even of Nothing, mark the
            ' reference as set, which then locks the raw key setter.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_RegisterOrganType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before this row is removed from the old parent's
                    ' collection. If that removal calls back into this setter with Nothing, the
                    ' setter finds Nothing already assigned and returns without doing anything,
                    ' which stops endless back-and-forth.
                    Me._BI_RegisterOrganType1.Entity = Nothing
                    previousValue.OwnerPlanRequests.Remove(Me)
                End If
                ' Assigned before Add for the same reason: a callback from the new parent's
                ' collection that passes this same parent finds it already in place and does
                ' nothing.
                Me._BI_RegisterOrganType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerPlanRequests.Add(Me)
                    ' The raw key is written to the field, not through the BI_RegisterOrganType
                    ' property, because that property would now throw with the reference just
                    ' assigned. Moving from a parent with ID 3 to one with ID 5 leaves this field
                    ' at 5 and this row only in the second parent's collection.
                    Me._BI_RegisterOrganType = value.ID
                Else
                    ' Clearing the parent also clears the key to Nothing, so the column becomes
                    ' NULL on submit.
                    Me._BI_RegisterOrganType = Nothing
                End If
                ' Only the reference's name is announced, even though the key field changed as
                ' well.
                Me.SendPropertyChanged("BI_RegisterOrganType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_PlanOwnerProjectType_OwnerPlanRequest", Storage:="_MW_PlanOwnerProjectType1", ThisKey:="MW_PlanOwnerProjectType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_PlanOwnerProjectType1() As MW_PlanOwnerProjectType
        Get
            Return Me._MW_PlanOwnerProjectType1.Entity
        End Get
        Set(ByVal value As MW_PlanOwnerProjectType)
            Dim previousValue As MW_PlanOwnerProjectType = Me._MW_PlanOwnerProjectType1.Entity
            ' Same sequence as BI_RegisterOrganType1: leave the old parent, join the new one, then
            ' copy its ID into the key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_PlanOwnerProjectType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Emptied before Remove so that a re-entrant call with Nothing does nothing.
                    Me._MW_PlanOwnerProjectType1.Entity = Nothing
                    previousValue.OwnerPlanRequests.Remove(Me)
                End If
                Me._MW_PlanOwnerProjectType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerPlanRequests.Add(Me)
                    Me._MW_PlanOwnerProjectType = value.ID
                Else
                    Me._MW_PlanOwnerProjectType = Nothing
                End If
                Me.SendPropertyChanged("MW_PlanOwnerProjectType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_PlanRefToMemberType_OwnerPlanRequest", Storage:="_MW_PlanRefToMemberType1", ThisKey:="MW_PlanRefToMemberType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_PlanRefToMemberType1() As MW_PlanRefToMemberType
        Get
            Return Me._MW_PlanRefToMemberType1.Entity
        End Get
        Set(ByVal value As MW_PlanRefToMemberType)
            Dim previousValue As MW_PlanRefToMemberType = Me._MW_PlanRefToMemberType1.Entity
            ' Same guard as the other parent setters: a real change, or a first assignment.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_PlanRefToMemberType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_PlanRefToMemberType1.Entity = Nothing
                    previousValue.OwnerPlanRequests.Remove(Me)
                End If
                Me._MW_PlanRefToMemberType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerPlanRequests.Add(Me)
                    ' Copies the parent's ID into the Short? key field, bypassing the guarded key
                    ' property.
                    Me._MW_PlanRefToMemberType = value.ID
                Else
                    Me._MW_PlanRefToMemberType = Nothing
                End If
                Me.SendPropertyChanged("MW_PlanRefToMemberType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectOwnerType_OwnerPlanRequest", Storage:="_MW_ProjectOwnerType1", ThisKey:="MW_ProjectOwnerType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_ProjectOwnerType1() As MW_ProjectOwnerType
        Get
            Return Me._MW_ProjectOwnerType1.Entity
        End Get
        Set(ByVal value As MW_ProjectOwnerType)
            Dim previousValue As MW_ProjectOwnerType = Me._MW_ProjectOwnerType1.Entity
            ' Identical detach, attach and key-copy order to the other parent references.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_ProjectOwnerType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ProjectOwnerType1.Entity = Nothing
                    previousValue.OwnerPlanRequests.Remove(Me)
                End If
                Me._MW_ProjectOwnerType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerPlanRequests.Add(Me)
                    Me._MW_ProjectOwnerType = value.ID
                Else
                    ' With no parent, the key becomes Nothing and the column is stored as NULL.
                    Me._MW_ProjectOwnerType = Nothing
                End If
                Me.SendPropertyChanged("MW_ProjectOwnerType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerRegisterInfo_OwnerPlanRequest", Storage:="_OwnerRegisterInfo1", ThisKey:="OwnerRegisterInfo", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerRegisterInfo1() As OwnerRegisterInfo
        Get
            Return Me._OwnerRegisterInfo1.Entity
        End Get
        Set(ByVal value As OwnerRegisterInfo)
            Dim previousValue As OwnerRegisterInfo = Me._OwnerRegisterInfo1.Entity
            ' A first assignment passes even when both values are Nothing, marking the reference
            ' as assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerRegisterInfo1.Entity = Nothing
                    previousValue.OwnerPlanRequests.Remove(Me)
                End If
                Me._OwnerRegisterInfo1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerPlanRequests.Add(Me)
                    ' Copies the parent's ID into the Decimal? key, keeping the key and the
                    ' reference in agreement.
                    Me._OwnerRegisterInfo = value.ID
                Else
                    Me._OwnerRegisterInfo = Nothing
                End If
                Me.SendPropertyChanged("OwnerRegisterInfo1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_OwnerPlanRequest", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(ByVal value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' Same guard and steps as the other parent setters; only the handling of Nothing
            ' differs, because this key is not nullable.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.OwnerPlanRequests.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerPlanRequests.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    ' _ProjectNID is a non-nullable Decimal, so Nothing here becomes 0. Clearing
                    ' ProjectNID1 therefore leaves the key at 0 rather than NULL.
                    Me._ProjectNID = Nothing
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A tracking DataContext subscribes here; the event is raised only through
    ''' SendPropertyChanging, with the shared args.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Carries the name of the changed property to bindings and any other listeners.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a subclass can add work before each change. Every column and reference
    ''' setter, and every attach or detach handler, calls it before writing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' VB exposes the event's hidden delegate field as PropertyChangingEvent. When nothing has
        ' subscribed it is Nothing and no event is raised.
        If ((Me.PropertyChangingEvent) Is Nothing) = False Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after each write with the property name. A new args object is made for each raise,
    ''' unlike the shared PropertyChanging args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#Region "Attachment handlers"
    ''' <summary>
    ''' Called by the OwnerPlanProjectFiles set when a child is added. It announces a pending change
    ''' on this row, then points the child's OwnerPlanRequest1 at this instance so the child's side
    ''' of the link matches the collection.
    ''' </summary>
    Private Sub attach_OwnerPlanProjectFiles(ByVal entity As OwnerPlanProjectFile)
        Me.SendPropertyChanging()
        entity.OwnerPlanRequest1 = Me
    End Sub

    ''' <summary>
    ''' Called when a child leaves the set. Clearing the child's OwnerPlanRequest1 breaks the link
    ''' from the child's side as well.
    ''' </summary>
    Private Sub detach_OwnerPlanProjectFiles(ByVal entity As OwnerPlanProjectFile)
        Me.SendPropertyChanging()
        entity.OwnerPlanRequest1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs when a PlanOwnerStructureTypes item is added; it ties that item's OwnerPlanRequest1 to
    ''' this row.
    ''' </summary>
    Private Sub attach_PlanOwnerStructureTypes(ByVal entity As PlanOwnerStructureType)
        Me.SendPropertyChanging()
        entity.OwnerPlanRequest1 = Me
    End Sub

    ''' <summary>
    ''' Runs on removal from PlanOwnerStructureTypes and unlinks the item from this row.
    ''' </summary>
    Private Sub detach_PlanOwnerStructureTypes(ByVal entity As PlanOwnerStructureType)
        Me.SendPropertyChanging()
        entity.OwnerPlanRequest1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs when a PlanRequest joins PlanRequests; it points the child at this instance.
    ''' </summary>
    Private Sub attach_PlanRequests(ByVal entity As PlanRequest)
        Me.SendPropertyChanging()
        entity.OwnerPlanRequest1 = Me
    End Sub

    ''' <summary>
    ''' Runs when a PlanRequest leaves PlanRequests; it sets the child's reference to Nothing.
    ''' </summary>
    Private Sub detach_PlanRequests(ByVal entity As PlanRequest)
        Me.SendPropertyChanging()
        entity.OwnerPlanRequest1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs when an item joins MemberCoreActivitySanads, after first announcing a pending change on
    ''' this row.
    ''' </summary>
    Private Sub attach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
        Me.SendPropertyChanging()
        entity.OwnerPlanRequest1 = Me
    End Sub

    ''' <summary>
    ''' Runs when an item leaves MemberCoreActivitySanads and clears its back-reference.
    ''' </summary>
    Private Sub detach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
        Me.SendPropertyChanging()
        entity.OwnerPlanRequest1 = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Not mapped: without ColumnAttribute, LINQ to SQL neither loads nor saves this value. Its
    ''' auto-implemented setter raises no change events, so the value lives only on this in-memory
    ''' instance.
    ''' </summary>
    Public Property Extra_StructureType As String

    ''' <summary>
    ''' Same unmapped form as Extra_StructureType, with no change events; a new or reloaded instance
    ''' starts with Nothing here.
    ''' </summary>
    Public Property Extra_OwnerFullName As String

End Class
