' Maps one row of dbo.GasRequestTwoPound to an object that LINQ to SQL can load, track and save.
' Each column property keeps its value in a private field and raises PropertyChanging before and
' PropertyChanged after a write, but only when the new value differs from the stored one. Several
' scalar columns are foreign keys, each paired with an EntityRef association property. Setting the
' association copies the parent's ID into the key field and moves this object between the parents'
' GasRequestTwoPounds collections. Once a reference is loaded or assigned, writing the raw key
' throws. The OwnerGasRequests child set uses attach and detach callbacks so each child's
' back-reference follows adds and removes.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' TableAttribute ties the class to the table. Because every ColumnAttribute names a Storage field,
''' LINQ to SQL reads and writes those private fields directly when it materializes or refreshes a
''' row. That path bypasses the setters below and their notifications.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasRequestTwoPound")> _
Public Class GasRequestTwoPound
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance is reused by every PropertyChanging raise on every
    ''' GasRequestTwoPound, so announcing a change allocates nothing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity primary key. The database produces it on insert, and AutoSync.OnInsert copies it
    ''' back into this field after SubmitChanges. Before that, a new object holds the Decimal
    ''' default of 0.
    ''' </summary>
    Private _ID As Decimal

    Private _FirstName As String

    Private _LastName As String

    Private _NationalCode As String

    Private _BirthDate As String

    Private _AddressProject As String

    Private _StructureTypeID As String

    Private _StructureTypeDescription As String

    ''' <summary>
    ''' Nothing in this and the other Nullable fields corresponds to SQL NULL in the mapped column.
    ''' </summary>
    Private _MainMetraj As System.Nullable(Of Double)

    Private _ContractNO As String

    Private _ReqValue As System.Nullable(Of Integer)

    Private _MW_ModuleCapaCityTwoPound As System.Nullable(Of Short)

    Private _BI_GasModuleTypeForTwoPound As System.Nullable(Of Short)

    Private _UnitCount As System.Nullable(Of Short)

    Private _MemberCoreAgent As System.Nullable(Of Decimal)

    Private _ReqComment As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _RequestDateTime As String

    ''' <summary>
    ''' This is the only non-nullable short key field apart from _BI_GasRegionDetail. It is also the
    ''' key that the BI_GasReport association reads through ThisKey.
    ''' </summary>
    Private _BI_GasRegion As Short

    Private _BI_GasRegionDetail As Short

    Private _BI_City As System.Nullable(Of Integer)

    Private _Mobile As String

    Private _PhoneProject As String

    Private _IntroFileUrl As String

    Private _StatuseDescription As String

    Private _MW_GasRequestTwoPoundType As System.Nullable(Of Short)

    Private _PreCost As System.Nullable(Of Integer)

    ''' <summary>
    ''' Child rows whose GasRequestTwoPound column holds this row's ID. The set is created in the
    ''' constructor with attach and detach callbacks, and the property setter never replaces it.
    ''' </summary>
    Private _OwnerGasRequests As EntitySet(Of OwnerGasRequest)

    ''' <summary>
    ''' Each EntityRef here pairs with one scalar key field. As soon as the reference has been
    ''' loaded or assigned, the matching key setter refuses changes.
    ''' </summary>
    Private _BI_City1 As EntityRef(Of BI_City)

    Private _BI_GasModuleTypeForTwoPound1 As EntityRef(Of BI_GasModuleTypeForTwoPound)

    Private _BI_GasRegionDetail1 As EntityRef(Of BI_GasRegionDetail)

    Private _BI_GasReport As EntityRef(Of BI_GasReport)

    Private _MW_GasRequestTwoPoundType1 As EntityRef(Of MW_GasRequestTwoPoundType)

    Private _MW_ModuleCapaCityTwoPound1 As EntityRef(Of MW_ModuleCapaCityTwoPound)

    Private _MemberCore As EntityRef(Of MemberCore)

    ''' <summary>
    ''' All association holders are built here, before any property is touched. The association
    ''' getters and setters dereference these fields without a null check, so skipping one would
    ''' cause a NullReferenceException on first use.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._OwnerGasRequests = New EntitySet(Of OwnerGasRequest)(AddressOf Me.attach_OwnerGasRequests, AddressOf Me.detach_OwnerGasRequests)
        Me._BI_City1 = New EntityRef(Of BI_City)()
        Me._BI_GasModuleTypeForTwoPound1 = New EntityRef(Of BI_GasModuleTypeForTwoPound)()
        Me._BI_GasRegionDetail1 = New EntityRef(Of BI_GasRegionDetail)()
        Me._BI_GasReport = New EntityRef(Of BI_GasReport)()
        Me._MW_GasRequestTwoPoundType1 = New EntityRef(Of MW_GasRequestTwoPoundType)()
        Me._MW_ModuleCapaCityTwoPound1 = New EntityRef(Of MW_ModuleCapaCityTwoPound)()
        Me._MemberCore = New EntityRef(Of MemberCore)()
    End Sub

    ''' <summary>
    ''' IsDbGenerated keeps the value out of the INSERT, and IsPrimaryKey makes it the identity LINQ
    ''' to SQL uses to track the object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Equal values skip both events. For example, assigning 5 when _ID is already 5 raises
            ' nothing.
            If ((Me._ID = value) _
                        = False) Then
                ' The changing event fires before the field write so that a listener, such as the
                ' DataContext change tracker, can still observe the old value. Swapping these two
                ' steps would let it capture the new value instead.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FirstName", DbType:="NVarChar(250)")> _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals overload accepts Nothing on either side: Nothing against
            ' Nothing counts as equal, while Nothing against any text counts as a change. The
            ' comparison is ordinal and case-sensitive, so "abc" to "Abc" raises both events.
            If (String.Equals(Me._FirstName, value) = False) Then
                Me.SendPropertyChanging()
                Me._FirstName = value
                Me.SendPropertyChanged("FirstName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastName", DbType:="NVarChar(250)")> _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LastName, value) = False) Then
                Me.SendPropertyChanging()
                Me._LastName = value
                Me.SendPropertyChanged("LastName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is a fixed-length column. A 7-character value saved here comes back padded with
    ''' spaces to 10 characters when the row is read again, so it may not compare equal to what was
    ''' set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NationalCode", DbType:="NChar(10)")> _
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
    ''' The date is kept as text, with no parsing or range check in this class. The only limit on
    ''' its length is the 10-character column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BirthDate", DbType:="NChar(10)")> _
    Public Property BirthDate() As String
        Get
            Return Me._BirthDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BirthDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._BirthDate = value
                Me.SendPropertyChanged("BirthDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressProject", DbType:="NVarChar(250)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StructureTypeID", DbType:="NVarChar(250)")> _
    Public Property StructureTypeID() As String
        Get
            Return Me._StructureTypeID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._StructureTypeID, value) = False) Then
                Me.SendPropertyChanging()
                Me._StructureTypeID = value
                Me.SendPropertyChanged("StructureTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StructureTypeDescription", DbType:="NVarChar(2500)")> _
    Public Property StructureTypeDescription() As String
        Get
            Return Me._StructureTypeDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._StructureTypeDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._StructureTypeDescription = value
                Me.SendPropertyChanged("StructureTypeDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Float maps to Double. The setter compares through Nullable.Equals, so Nothing and 0 count as
    ''' different values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainMetraj", DbType:="Float")> _
    Public Property MainMetraj() As System.Nullable(Of Double)
        Get
            Return Me._MainMetraj
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Nullable.Equals is True when both sides lack a value, so writing Nothing over
            ' Nothing is a no-op with no events.
            If (Me._MainMetraj.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MainMetraj = value
                Me.SendPropertyChanged("MainMetraj")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ContractNO", DbType:="NVarChar(2500)")> _
    Public Property ContractNO() As String
        Get
            Return Me._ContractNO
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ContractNO, value) = False) Then
                Me.SendPropertyChanging()
                Me._ContractNO = value
                Me.SendPropertyChanged("ContractNO")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReqValue", DbType:="Int")> _
    Public Property ReqValue() As System.Nullable(Of Integer)
        Get
            Return Me._ReqValue
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ReqValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ReqValue = value
                Me.SendPropertyChanged("ReqValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Foreign key for the MW_ModuleCapaCityTwoPound1 association. It can be changed directly only
    ''' while that reference is still untouched.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ModuleCapaCityTwoPound", DbType:="SmallInt")> _
    Public Property MW_ModuleCapaCityTwoPound() As System.Nullable(Of Short)
        Get
            Return Me._MW_ModuleCapaCityTwoPound
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' The equality test runs before the guard. Re-assigning the current value, for example
            ' 3 over 3, never throws, even after the reference has been loaded.
            If (Me._MW_ModuleCapaCityTwoPound.Equals(value) = False) Then
                ' If the association has been loaded or assigned, changing the raw key would leave
                ' it pointing at a different parent than the key. The exception blocks that, so
                ' callers must set MW_ModuleCapaCityTwoPound1 instead, which rewrites this field
                ' itself.
                If Me._MW_ModuleCapaCityTwoPound1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_ModuleCapaCityTwoPound = value
                Me.SendPropertyChanged("MW_ModuleCapaCityTwoPound")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key read by the BI_GasModuleTypeForTwoPound1 association, and guarded the same way against
    ''' change once that reference holds a value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasModuleTypeForTwoPound", DbType:="SmallInt")> _
    Public Property BI_GasModuleTypeForTwoPound() As System.Nullable(Of Short)
        Get
            Return Me._BI_GasModuleTypeForTwoPound
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._BI_GasModuleTypeForTwoPound.Equals(value) = False) Then
                If Me._BI_GasModuleTypeForTwoPound1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_GasModuleTypeForTwoPound = value
                Me.SendPropertyChanged("BI_GasModuleTypeForTwoPound")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain nullable count with no association, so any Short value, including negatives, passes
    ''' through unchecked.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitCount", DbType:="SmallInt")> _
    Public Property UnitCount() As System.Nullable(Of Short)
        Get
            Return Me._UnitCount
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._UnitCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._UnitCount = value
                Me.SendPropertyChanged("UnitCount")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(36,0) key that the MemberCore association uses as ThisKey. It is filled from
    ''' MemberCore.ID when that association is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreAgent", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreAgent() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreAgent
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreAgent.Equals(value) = False) Then
                ' The guard checks _MemberCore rather than a field named after this property,
                ' because the association's ThisKey is what pairs them.
                If Me._MemberCore.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreAgent = value
                Me.SendPropertyChanged("MemberCoreAgent")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX) puts no practical length cap on the comment.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReqComment", DbType:="NVarChar(MAX)")> _
    Public Property ReqComment() As String
        Get
            Return Me._ReqComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ReqComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._ReqComment = value
                Me.SendPropertyChanged("ReqComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An audit-style integer with no association attached, so its setter has no foreign-key guard.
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
    ''' Stored as 10-character fixed text, like BirthDate and CreatedDate, and padded in the same
    ''' way on reload.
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
    ''' Like Modifier, this is a standalone nullable integer with no linked reference.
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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
    ''' Unlike the NChar(10) date columns, this is variable-length text up to 250 characters, so
    ''' nothing is padded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestDateTime", DbType:="NVarChar(250)")> _
    Public Property RequestDateTime() As String
        Get
            Return Me._RequestDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RequestDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._RequestDateTime = value
                Me.SendPropertyChanged("RequestDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL column held in a non-nullable Short. The association that reads it is BI_GasReport,
    ''' so that reference is the one whose state locks this setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasRegion", DbType:="SmallInt NOT NULL")> _
    Public Property BI_GasRegion() As Short
        Get
            Return Me._BI_GasRegion
        End Get
        Set(ByVal value As Short)
            ' A non-nullable Short can use plain = directly. The nullable keys elsewhere go
            ' through Nullable.Equals instead.
            If ((Me._BI_GasRegion = value) _
                        = False) Then
                If Me._BI_GasReport.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_GasRegion = value
                Me.SendPropertyChanged("BI_GasRegion")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second non-nullable key. It is locked once BI_GasRegionDetail1 has been loaded or assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasRegionDetail", DbType:="SmallInt NOT NULL")> _
    Public Property BI_GasRegionDetail() As Short
        Get
            Return Me._BI_GasRegionDetail
        End Get
        Set(ByVal value As Short)
            If ((Me._BI_GasRegionDetail = value) _
                        = False) Then
                If Me._BI_GasRegionDetail1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_GasRegionDetail = value
                Me.SendPropertyChanged("BI_GasRegionDetail")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable integer key whose matching reference is BI_City1. It is cleared to no value when
    ''' that association is set to Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")> _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_City.Equals(value) = False) Then
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Limited by the column to 20 characters; no format check is made in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mobile", DbType:="NVarChar(20)")> _
    Public Property Mobile() As String
        Get
            Return Me._Mobile
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Mobile, value) = False) Then
                Me.SendPropertyChanging()
                Me._Mobile = value
                Me.SendPropertyChanged("Mobile")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PhoneProject", DbType:="NVarChar(20)")> _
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

    ''' <summary>
    ''' Kept as plain text up to 250 characters, with no check that it is a well-formed address.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IntroFileUrl", DbType:="NVarChar(250)")> _
    Public Property IntroFileUrl() As String
        Get
            Return Me._IntroFileUrl
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IntroFileUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me._IntroFileUrl = value
                Me.SendPropertyChanged("IntroFileUrl")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StatuseDescription", DbType:="NVarChar(2500)")> _
    Public Property StatuseDescription() As String
        Get
            Return Me._StatuseDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._StatuseDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._StatuseDescription = value
                Me.SendPropertyChanged("StatuseDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key paired with MW_GasRequestTwoPoundType1 and protected by the same loaded-or-assigned
    ''' guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasRequestTwoPoundType", DbType:="SmallInt")> _
    Public Property MW_GasRequestTwoPoundType() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasRequestTwoPoundType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_GasRequestTwoPoundType.Equals(value) = False) Then
                If Me._MW_GasRequestTwoPoundType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_GasRequestTwoPoundType = value
                Me.SendPropertyChanged("MW_GasRequestTwoPoundType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable integer with no association. Nothing maps to NULL rather than 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PreCost", DbType:="Int")> _
    Public Property PreCost() As System.Nullable(Of Integer)
        Get
            Return Me._PreCost
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._PreCost.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PreCost = value
                Me.SendPropertyChanged("PreCost")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Parent side of a one-to-many link. ThisKey ID matches each child's GasRequestTwoPound
    ''' column, and because IsForeignKey is absent, this class holds no key for it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestTwoPound_OwnerGasRequest", Storage:="_OwnerGasRequests", ThisKey:="ID", OtherKey:="GasRequestTwoPound")> _
    Public Property OwnerGasRequests() As EntitySet(Of OwnerGasRequest)
        Get
            Return Me._OwnerGasRequests
        End Get
        Set(ByVal value As EntitySet(Of OwnerGasRequest))
            ' Assign replaces the contents of the existing set instead of swapping the field. The
            ' attach and detach callbacks therefore fire for the items that enter and leave, and
            ' the set keeps its callbacks.
            Me._OwnerGasRequests.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this class as the side that stores the key, here the BI_City column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_GasRequestTwoPound", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set(ByVal value As BI_City)
            ' The current parent is captured first, so it can still be detached after the
            ' EntityRef is overwritten.
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' The second test lets the body run even when both values are Nothing, as long as the
            ' reference has never been loaded or assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The EntityRef is emptied before the old parent's collection is touched. At the
                ' moment Remove runs, this object no longer points at the old parent.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_City1.Entity = Nothing
                    previousValue.GasRequestTwoPounds.Remove(Me)
                End If
                ' The new parent is stored before it is added to its collection. The key is then
                ' written straight to _BI_City, because going through the BI_City property would
                ' now throw: the reference has just been assigned.
                Me._BI_City1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasRequestTwoPounds.Add(Me)
                    ' Example: assigning a city whose ID is 12 leaves BI_City reading 12, with no
                    ' separate BI_City notification.
                    Me._BI_City = value.ID
                Else
                    ' Clearing the association leaves the key without a value, so the column is
                    ' saved as NULL.
                    Me._BI_City = New System.Nullable(Of Integer)()
                End If
                ' Only the association name is announced, even though the key field changed as
                ' well.
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as BI_City1, keyed through the nullable Short BI_GasModuleTypeForTwoPound
    ''' column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasModuleTypeForTwoPound_GasRequestTwoPound", Storage:="_BI_GasModuleTypeForTwoPound1", ThisKey:="BI_GasModuleTypeForTwoPound", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_GasModuleTypeForTwoPound1() As BI_GasModuleTypeForTwoPound
        Get
            Return Me._BI_GasModuleTypeForTwoPound1.Entity
        End Get
        Set(ByVal value As BI_GasModuleTypeForTwoPound)
            Dim previousValue As BI_GasModuleTypeForTwoPound = Me._BI_GasModuleTypeForTwoPound1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_GasModuleTypeForTwoPound1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasModuleTypeForTwoPound1.Entity = Nothing
                    previousValue.GasRequestTwoPounds.Remove(Me)
                End If
                Me._BI_GasModuleTypeForTwoPound1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasRequestTwoPounds.Add(Me)
                    ' The key field is written directly rather than through its property, because
                    ' that property's guard would now reject the change.
                    Me._BI_GasModuleTypeForTwoPound = value.ID
                Else
                    Me._BI_GasModuleTypeForTwoPound = New System.Nullable(Of Short)()
                End If
                Me.SendPropertyChanged("BI_GasModuleTypeForTwoPound1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The key column behind this reference, BI_GasRegionDetail, is NOT NULL, unlike the other
    ''' reference keys set in this way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasRegionDetail_GasRequestTwoPound", Storage:="_BI_GasRegionDetail1", ThisKey:="BI_GasRegionDetail", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_GasRegionDetail1() As BI_GasRegionDetail
        Get
            Return Me._BI_GasRegionDetail1.Entity
        End Get
        Set(ByVal value As BI_GasRegionDetail)
            Dim previousValue As BI_GasRegionDetail = Me._BI_GasRegionDetail1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_GasRegionDetail1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasRegionDetail1.Entity = Nothing
                    previousValue.GasRequestTwoPounds.Remove(Me)
                End If
                Me._BI_GasRegionDetail1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasRequestTwoPounds.Add(Me)
                    Me._BI_GasRegionDetail = value.ID
                Else
                    Me._BI_GasRegionDetail = Nothing
                End If
                Me.SendPropertyChanged("BI_GasRegionDetail1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This reference is matched on the BI_GasRegion column against the parent's ID, not on a
    ''' column carrying the report's own name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasReport_GasRequestTwoPound", Storage:="_BI_GasReport", ThisKey:="BI_GasRegion", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_GasReport() As BI_GasReport
        Get
            Return Me._BI_GasReport.Entity
        End Get
        Set(ByVal value As BI_GasReport)
            Dim previousValue As BI_GasReport = Me._BI_GasReport.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_GasReport.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasReport.Entity = Nothing
                    previousValue.GasRequestTwoPounds.Remove(Me)
                End If
                ' Assigning the new report updates _BI_GasRegion on the following lines, so the
                ' region key always follows the report that was set.
                Me._BI_GasReport.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasRequestTwoPounds.Add(Me)
                    Me._BI_GasRegion = value.ID
                Else
                    Me._BI_GasRegion = Nothing
                End If
                Me.SendPropertyChanged("BI_GasReport")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the same detach, assign, add and copy-key sequence, with MW_GasRequestTwoPoundType
    ''' as the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasRequestTwoPoundType_GasRequestTwoPound", Storage:="_MW_GasRequestTwoPoundType1", ThisKey:="MW_GasRequestTwoPoundType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_GasRequestTwoPoundType1() As MW_GasRequestTwoPoundType
        Get
            Return Me._MW_GasRequestTwoPoundType1.Entity
        End Get
        Set(ByVal value As MW_GasRequestTwoPoundType)
            Dim previousValue As MW_GasRequestTwoPoundType = Me._MW_GasRequestTwoPoundType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_GasRequestTwoPoundType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_GasRequestTwoPoundType1.Entity = Nothing
                    previousValue.GasRequestTwoPounds.Remove(Me)
                End If
                Me._MW_GasRequestTwoPoundType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasRequestTwoPounds.Add(Me)
                    Me._MW_GasRequestTwoPoundType = value.ID
                Else
                    Me._MW_GasRequestTwoPoundType = New System.Nullable(Of Short)()
                End If
                Me.SendPropertyChanged("MW_GasRequestTwoPoundType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference matched through MW_ModuleCapaCityTwoPound. Setting it is the supported way to
    ''' change that key once the reference is in use.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ModuleCapaCityTwoPound_GasRequestTwoPound", Storage:="_MW_ModuleCapaCityTwoPound1", ThisKey:="MW_ModuleCapaCityTwoPound", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_ModuleCapaCityTwoPound1() As MW_ModuleCapaCityTwoPound
        Get
            Return Me._MW_ModuleCapaCityTwoPound1.Entity
        End Get
        Set(ByVal value As MW_ModuleCapaCityTwoPound)
            Dim previousValue As MW_ModuleCapaCityTwoPound = Me._MW_ModuleCapaCityTwoPound1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_ModuleCapaCityTwoPound1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ModuleCapaCityTwoPound1.Entity = Nothing
                    previousValue.GasRequestTwoPounds.Remove(Me)
                End If
                Me._MW_ModuleCapaCityTwoPound1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasRequestTwoPounds.Add(Me)
                    Me._MW_ModuleCapaCityTwoPound = value.ID
                Else
                    Me._MW_ModuleCapaCityTwoPound = New System.Nullable(Of Short)()
                End If
                Me.SendPropertyChanged("MW_ModuleCapaCityTwoPound1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links to MemberCore through MemberCoreAgent. Setting Nothing removes this request from the
    ''' old member's collection and clears the Decimal key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasRequestTwoPound", Storage:="_MemberCore", ThisKey:="MemberCoreAgent", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore() As MemberCore
        Get
            Return Me._MemberCore.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore.Entity = Nothing
                    previousValue.GasRequestTwoPounds.Remove(Me)
                End If
                Me._MemberCore.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasRequestTwoPounds.Add(Me)
                    ' Copies the parent's ID into the Decimal key field, bypassing the
                    ' MemberCoreAgent setter and its guard.
                    Me._MemberCoreAgent = value.ID
                Else
                    Me._MemberCoreAgent = New System.Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic backs this event with the hidden PropertyChangingEvent delegate field that
    ''' SendPropertyChanging tests.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can intercept every pre-change signal. Every setter and both
    ''' child callbacks call it before mutating state.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' With no handlers attached, nothing is raised. Objects that no change tracker is watching
        ' skip the notification entirely.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Checking for handlers first avoids allocating a new PropertyChangedEventArgs when no one
        ' is listening.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the OwnerGasRequests set when a child is added, including through Assign. It
    ''' points the child's GasRequestTwoPound1 reference at this request so both sides of the link
    ''' agree.
    ''' </summary>
    Private Sub attach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
        Me.SendPropertyChanging()
        entity.GasRequestTwoPound1 = Me
    End Sub

    ''' <summary>
    ''' Called when a child leaves the set. It clears the child's GasRequestTwoPound1 reference,
    ''' after first announcing a change on this parent.
    ''' </summary>
    Private Sub detach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
        Me.SendPropertyChanging()
        entity.GasRequestTwoPound1 = Nothing
    End Sub
End Class
