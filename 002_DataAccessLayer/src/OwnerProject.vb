' Maps one row of the dbo.OwnerProject table to an object for LINQ to SQL, exposing each column as
' a property, six one-to-many child collections and eleven references to parent rows. Every column
' setter compares the new value with the stored one. Only when they differ does it raise
' PropertyChanging before writing the field and PropertyChanged after, so a tracking DataContext
' can record old values and detect edits. Each foreign-key column shares its backing field with a
' matching reference property: assigning the reference writes the key, and changing the key while
' the reference is loaded or assigned throws. The child collections call back into this class on
' add and remove, so each child's reference points back here.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Under attribute mapping, LINQ to SQL reads, writes and queries only members that carry
''' ColumnAttribute or AssociationAttribute. The Extra_ properties at the end of the class therefore
''' never reach this table.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerProject")>  _
Public Class OwnerProject
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One args instance with an empty property name is shared by every object of this class and
    ''' reused for every PropertyChanging notification. Listeners learn that an object is about to
    ''' change but not which property, and no args object is allocated per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Identity key; on a new object it stays at the Decimal default of 0 until an insert is
    ''' submitted and the database value is copied back as the ID mapping requests.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Raw key for the ProjectNID association; it is written either through the ProjectNID property
    ''' or, as a side effect, by assigning ProjectNID1.
    ''' </summary>
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Raw key for the OwnerRegisterInfo association, shared in the same way with the
    ''' OwnerRegisterInfo1 reference.
    ''' </summary>
    Private _OwnerRegisterInfo As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Plain nullable column values with no association follow; a field holding Nothing is stored
    ''' as SQL NULL when changes are submitted.
    ''' </summary>
    Private _District As System.Nullable(Of Short)
    
    Private _Region As System.Nullable(Of Short)
    
    Private _Block As System.Nullable(Of Integer)
    
    Private _House As System.Nullable(Of Short)
    
    Private _Building As System.Nullable(Of Short)
    
    Private _Apartment As System.Nullable(Of Short)
    
    Private _Shop As System.Nullable(Of Short)
    
    Private _NID As String
    
    Private _Description As String
    
    ''' <summary>
    ''' BI_Province, BI_City and BI_EsRegion are plain integer columns with no reference property in
    ''' this class, so their setters never throw the foreign-key exception that
    ''' BI_OwnerProjectLicType can.
    ''' </summary>
    Private _BI_Province As System.Nullable(Of Integer)
    
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _PhoneProject As String
    
    Private _AddressProject As String
    
    Private _MainMetraj As System.Nullable(Of Double)
    
    Private _CountFloor As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The modified and created dates are held as text, mapped to ten-character NChar columns, so
    ''' this class does no date parsing, formatting or validation.
    ''' </summary>
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _BI_EsRegion As System.Nullable(Of Integer)
    
    Private _StructureType As String
    
    ''' <summary>
    ''' Paired with the _MW_ProjectOwnerType1 reference below; every MW_ key field declared here has
    ''' such a pairing, and so does _BI_OwnerProjectLicType.
    ''' </summary>
    Private _MW_ProjectOwnerType As System.Nullable(Of Short)
    
    Private _IntroFileUrl As String
    
    Private _CandidateCount As System.Nullable(Of Integer)
    
    Private _EditDateTime As String
    
    Private _NationalCodeUrl As String
    
    Private _RefNo As String
    
    Private _MW_OwnerProjectIsBuild As System.Nullable(Of Short)
    
    Private _MW_OwnerProjectIsLic As System.Nullable(Of Short)
    
    Private _MW_OwnerProjectIsRecord As System.Nullable(Of Short)
    
    Private _UnderFloor As System.Nullable(Of Integer)
    
    Private _MW_OwnerProjectIncludeUnderFloor As System.Nullable(Of Short)
    
    Private _MW_FloorType As System.Nullable(Of Short)
    
    Private _PostalCode As String
    
    Private _MW_GasReportBranchType As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Paired with _MemberCore1; declared as Decimal to match the Decimal(36,0) column type also
    ''' used by this table's own ID.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The only 64-bit column, mapped from BigInt to Long; it has no reference property here.
    ''' </summary>
    Private _DEMIS_BULD_ID As System.Nullable(Of Long)
    
    Private _UnitCount As System.Nullable(Of Integer)
    
    Private _AdminUserComment As String
    
    Private _OwnerComment As String
    
    Private _FullNameForOwner As String
    
    Private _LawerForOwner As String
    
    Private _RegPlak As String
    
    Private _BI_OwnerProjectLicType As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Child collections, one per association mapped below. The association mappings match this
    ''' row's ID against the child's OwnerProject column, and the constructor creates each set with
    ''' its attach and detach callbacks.
    ''' </summary>
    Private _OwnerStructureTypes As EntitySet(Of OwnerStructureType)
    
    Private _OwnerGasRequests As EntitySet(Of OwnerGasRequest)
    
    Private _OwnerMemberDeclares As EntitySet(Of OwnerMemberDeclare)
    
    Private _OwnerProjectFiles As EntitySet(Of OwnerProjectFile)
    
    Private _OwnerProjectTemplates As EntitySet(Of OwnerProjectTemplate)
    
    Private _OwnerProjectDrafts As EntitySet(Of OwnerProjectDraft)
    
    ''' <summary>
    ''' Parent references. Each EntityRef starts empty, so HasLoadedOrAssignedValue is False until a
    ''' row is loaded for it or a value is assigned. That lets the matching key column be set freely
    ''' on a new object.
    ''' </summary>
    Private _MW_FloorType1 As EntityRef(Of MW_FloorType)
    
    Private _MW_GasReportBranchType1 As EntityRef(Of MW_GasReportBranchType)
    
    Private _MW_OwnerProjectIncludeUnderFloor1 As EntityRef(Of MW_OwnerProjectIncludeUnderFloor)
    
    Private _MW_OwnerProjectIsBuild1 As EntityRef(Of MW_OwnerProjectIsBuild)
    
    Private _MW_OwnerProjectIsLic1 As EntityRef(Of MW_OwnerProjectIsLic)
    
    Private _MW_OwnerProjectIsRecord1 As EntityRef(Of MW_OwnerProjectIsRecord)
    
    Private _MW_ProjectOwnerType1 As EntityRef(Of MW_ProjectOwnerType)
    
    Private _OwnerRegisterInfo1 As EntityRef(Of OwnerRegisterInfo)
    
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    
    Private _BI_OwnerProjectLicType1 As EntityRef(Of BI_OwnerProjectLicType)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' Builds every association holder up front; the getters and setters below use these fields
    ''' without null checks, so they rely on this constructor having run.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' AddressOf binds this instance's private callbacks. The EntitySet invokes the first when
        ' an item is added and the second when one is removed, which is how adding a child to this
        ' collection also sets that child's back reference.
        Me._OwnerStructureTypes = New EntitySet(Of OwnerStructureType)(AddressOf Me.attach_OwnerStructureTypes, AddressOf Me.detach_OwnerStructureTypes)
        Me._OwnerGasRequests = New EntitySet(Of OwnerGasRequest)(AddressOf Me.attach_OwnerGasRequests, AddressOf Me.detach_OwnerGasRequests)
        Me._OwnerMemberDeclares = New EntitySet(Of OwnerMemberDeclare)(AddressOf Me.attach_OwnerMemberDeclares, AddressOf Me.detach_OwnerMemberDeclares)
        Me._OwnerProjectFiles = New EntitySet(Of OwnerProjectFile)(AddressOf Me.attach_OwnerProjectFiles, AddressOf Me.detach_OwnerProjectFiles)
        Me._OwnerProjectTemplates = New EntitySet(Of OwnerProjectTemplate)(AddressOf Me.attach_OwnerProjectTemplates, AddressOf Me.detach_OwnerProjectTemplates)
        Me._OwnerProjectDrafts = New EntitySet(Of OwnerProjectDraft)(AddressOf Me.attach_OwnerProjectDrafts, AddressOf Me.detach_OwnerProjectDrafts)
        ' A default EntityRef holds no entity and reports no loaded or assigned value; the same
        ' holds for every reference initialised below.
        Me._MW_FloorType1 = New EntityRef(Of MW_FloorType)()
        Me._MW_GasReportBranchType1 = New EntityRef(Of MW_GasReportBranchType)()
        Me._MW_OwnerProjectIncludeUnderFloor1 = New EntityRef(Of MW_OwnerProjectIncludeUnderFloor)()
        Me._MW_OwnerProjectIsBuild1 = New EntityRef(Of MW_OwnerProjectIsBuild)()
        Me._MW_OwnerProjectIsLic1 = New EntityRef(Of MW_OwnerProjectIsLic)()
        Me._MW_OwnerProjectIsRecord1 = New EntityRef(Of MW_OwnerProjectIsRecord)()
        Me._MW_ProjectOwnerType1 = New EntityRef(Of MW_ProjectOwnerType)()
        Me._OwnerRegisterInfo1 = New EntityRef(Of OwnerRegisterInfo)()
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
        Me._BI_OwnerProjectLicType1 = New EntityRef(Of BI_OwnerProjectLicType)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub
    
    ''' <summary>
    ''' Primary key produced by the database as an IDENTITY column. Because IsDbGenerated is set,
    ''' LINQ to SQL leaves it out of the INSERT. AutoSync.OnInsert then copies the new identity into
    ''' _ID once SubmitChanges inserts the row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Decimal equality ignores scale, so assigning 5.0 over a stored 5 compares equal and
            ' returns without raising either event or recording an update.
            If ((Me._ID = value)  _
                        = false) Then
                ' PropertyChanging must fire before the field is overwritten. A tracking
                ' DataContext uses it to copy the old values, and without it the edit could go
                ' unnoticed at submit time.
                Me.SendPropertyChanging
                Me._ID = value
                ' PropertyChanged fires after the write and carries the property name, for
                ' bindings and other listeners that read the new value.
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable key column; its value must match the ID of a ProjectNID row or be Nothing for the
    ''' link to hold when saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so clearing an already empty key
            ' does nothing, while going from Nothing to 0 counts as a change.
            If (Me._ProjectNID.Equals(value) = false) Then
                ' A loaded or assigned ProjectNID1 reference would disagree with a new raw key, so
                ' the change is refused with ForeignKeyReferenceAlreadyHasValueException. Assign
                ' ProjectNID1 instead, or set the key before the reference is first touched.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Decimal key column for the OwnerRegisterInfo1 reference.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerRegisterInfo", DbType:="Decimal(36,0)")>  _
    Public Property OwnerRegisterInfo() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerRegisterInfo
        End Get
        Set
            If (Me._OwnerRegisterInfo.Equals(value) = false) Then
                ' The guard runs only after a real change is detected, so re-assigning the current
                ' key never throws, even when the reference is loaded.
                If Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._OwnerRegisterInfo = value
                Me.SendPropertyChanged("OwnerRegisterInfo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A SmallInt column mapped to Nullable(Of Short). Under VB's default overflow checking,
    ''' converting a larger integer such as 40000 fails in the caller before this setter runs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_District", DbType:="SmallInt")>  _
    Public Property District() As System.Nullable(Of Short)
        Get
            Return Me._District
        End Get
        Set
            If (Me._District.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._District = value
                Me.SendPropertyChanged("District")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Region", DbType:="SmallInt")>  _
    Public Property Region() As System.Nullable(Of Short)
        Get
            Return Me._Region
        End Get
        Set
            If (Me._Region.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Region = value
                Me.SendPropertyChanged("Region")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column, unlike the neighbouring SmallInt address parts, so it accepts the full 32-bit
    ''' range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Block", DbType:="Int")>  _
    Public Property Block() As System.Nullable(Of Integer)
        Get
            Return Me._Block
        End Get
        Set
            If (Me._Block.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Block = value
                Me.SendPropertyChanged("Block")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' House, Building, Apartment and Shop repeat District's shape: SmallInt, no reference, and no
    ''' range checks beyond what the Short type enforces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_House", DbType:="SmallInt")>  _
    Public Property House() As System.Nullable(Of Short)
        Get
            Return Me._House
        End Get
        Set
            If (Me._House.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._House = value
                Me.SendPropertyChanged("House")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Building", DbType:="SmallInt")>  _
    Public Property Building() As System.Nullable(Of Short)
        Get
            Return Me._Building
        End Get
        Set
            If (Me._Building.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Building = value
                Me.SendPropertyChanged("Building")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apartment", DbType:="SmallInt")>  _
    Public Property Apartment() As System.Nullable(Of Short)
        Get
            Return Me._Apartment
        End Get
        Set
            If (Me._Apartment.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Apartment = value
                Me.SendPropertyChanged("Apartment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shop", DbType:="SmallInt")>  _
    Public Property Shop() As System.Nullable(Of Short)
        Get
            Return Me._Shop
        End Get
        Set
            If (Me._Shop.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shop = value
                Me.SendPropertyChanged("Shop")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(50) caps the stored text at 50 characters. Nothing here checks length, so a longer
    ''' string is only rejected by the database when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(50)")>  _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive and treats Nothing and an empty string
            ' as different. Replacing Nothing with an empty string therefore raises both events
            ' and marks the column changed, as does a case-only edit.
            If (String.Equals(Me._NID, value) = false) Then
                Me.SendPropertyChanging
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Free text up to 250 characters; like the other string columns, it is compared exactly before
    ''' any event is raised.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Plain Int column; no reference object backs it, so any value can be written at any time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_Province", DbType:="Int")>  _
    Public Property BI_Province() As System.Nullable(Of Integer)
        Get
            Return Me._BI_Province
        End Get
        Set
            If (Me._BI_Province.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BI_Province = value
                Me.SendPropertyChanged("BI_Province")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set
            If (Me._BI_City.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as entered, with no format or digit check here, up to the NVarChar(50) limit enforced
    ''' by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PhoneProject", DbType:="NVarChar(50)")>  _
    Public Property PhoneProject() As String
        Get
            Return Me._PhoneProject
        End Get
        Set
            If (String.Equals(Me._PhoneProject, value) = false) Then
                Me.SendPropertyChanging
                Me._PhoneProject = value
                Me.SendPropertyChanged("PhoneProject")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Free text up to 250 characters; nothing here keeps it consistent with the numeric address
    ''' parts or with PostalCode.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressProject", DbType:="NVarChar(250)")>  _
    Public Property AddressProject() As String
        Get
            Return Me._AddressProject
        End Get
        Set
            If (String.Equals(Me._AddressProject, value) = false) Then
                Me.SendPropertyChanging
                Me._AddressProject = value
                Me.SendPropertyChanged("AddressProject")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Float maps to Double, and Equals compares exactly. A value recomputed with a tiny rounding
    ''' difference, such as 0.1 + 0.2 set over a stored 0.3, still counts as a change and is written
    ''' back.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainMetraj", DbType:="Float")>  _
    Public Property MainMetraj() As System.Nullable(Of Double)
        Get
            Return Me._MainMetraj
        End Get
        Set
            If (Me._MainMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MainMetraj = value
                Me.SendPropertyChanged("MainMetraj")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column; nothing here stops negative values or ties it to UnderFloor or UnitCount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountFloor", DbType:="Int")>  _
    Public Property CountFloor() As System.Nullable(Of Integer)
        Get
            Return Me._CountFloor
        End Get
        Set
            If (Me._CountFloor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CountFloor = value
                Me.SendPropertyChanged("CountFloor")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Modifier and Creator are nullable integers kept beside the text date columns; this class
    ''' fills none of them automatically, so callers set them on each save.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10) is fixed width, so SQL Server pads shorter strings with trailing spaces. A value
    ''' read back can differ under String.Equals from the one written, and writing the unpadded text
    ''' again registers as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same fixed-width NChar(10) storage and padding behaviour as ModifiedDate.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Plain Int column with no reference, like BI_Province and BI_City.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EsRegion", DbType:="Int")>  _
    Public Property BI_EsRegion() As System.Nullable(Of Integer)
        Get
            Return Me._BI_EsRegion
        End Get
        Set
            If (Me._BI_EsRegion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BI_EsRegion = value
                Me.SendPropertyChanged("BI_EsRegion")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(2500) free text. It is independent of the OwnerStructureTypes child collection and
    ''' of Extra_StructureType, and nothing here keeps them in step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StructureType", DbType:="NVarChar(2500)")>  _
    Public Property StructureType() As String
        Get
            Return Me._StructureType
        End Get
        Set
            If (String.Equals(Me._StructureType, value) = false) Then
                Me.SendPropertyChanging
                Me._StructureType = value
                Me.SendPropertyChanged("StructureType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallInt key for the MW_ProjectOwnerType1 reference; Nothing means no linked row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectOwnerType", DbType:="SmallInt")>  _
    Public Property MW_ProjectOwnerType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ProjectOwnerType
        End Get
        Set
            If (Me._MW_ProjectOwnerType.Equals(value) = false) Then
                ' Same guard as ProjectNID: once MW_ProjectOwnerType1 is loaded or assigned, only
                ' that reference may change this key.
                If Me._MW_ProjectOwnerType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ProjectOwnerType = value
                Me.SendPropertyChanged("MW_ProjectOwnerType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as plain text up to 250 characters; this class does not check that it is a
    ''' well-formed address.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IntroFileUrl", DbType:="NVarChar(250)")>  _
    Public Property IntroFileUrl() As String
        Get
            Return Me._IntroFileUrl
        End Get
        Set
            If (String.Equals(Me._IntroFileUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._IntroFileUrl = value
                Me.SendPropertyChanged("IntroFileUrl")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Int count; Nothing and 0 are distinct values and switching between them raises the
    ''' change events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CandidateCount", DbType:="Int")>  _
    Public Property CandidateCount() As System.Nullable(Of Integer)
        Get
            Return Me._CandidateCount
        End Get
        Set
            If (Me._CandidateCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CandidateCount = value
                Me.SendPropertyChanged("CandidateCount")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike ModifiedDate and CreatedDate this is variable-length NVarChar(250), so the database
    ''' adds no padding.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EditDateTime", DbType:="NVarChar(250)")>  _
    Public Property EditDateTime() As String
        Get
            Return Me._EditDateTime
        End Get
        Set
            If (String.Equals(Me._EditDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._EditDateTime = value
                Me.SendPropertyChanged("EditDateTime")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Another 250-character text column; like IntroFileUrl it is compared ordinally, so case-only
    ''' edits count as changes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NationalCodeUrl", DbType:="NVarChar(250)")>  _
    Public Property NationalCodeUrl() As String
        Get
            Return Me._NationalCodeUrl
        End Get
        Set
            If (String.Equals(Me._NationalCodeUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._NationalCodeUrl = value
                Me.SendPropertyChanged("NationalCodeUrl")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Free text up to 250 characters with no uniqueness or format check in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNo", DbType:="NVarChar(250)")>  _
    Public Property RefNo() As String
        Get
            Return Me._RefNo
        End Get
        Set
            If (String.Equals(Me._RefNo, value) = false) Then
                Me.SendPropertyChanging
                Me._RefNo = value
                Me.SendPropertyChanged("RefNo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Each MW_OwnerProjectIs key is a SmallInt tied to its own reference property and follows the
    ''' same rule as ProjectNID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_OwnerProjectIsBuild", DbType:="SmallInt")>  _
    Public Property MW_OwnerProjectIsBuild() As System.Nullable(Of Short)
        Get
            Return Me._MW_OwnerProjectIsBuild
        End Get
        Set
            If (Me._MW_OwnerProjectIsBuild.Equals(value) = false) Then
                ' For example, after MW_OwnerProjectIsBuild1 is assigned a row whose ID is 2,
                ' setting this property to 5 throws, while setting it to 2 does nothing because
                ' the values already match.
                If Me._MW_OwnerProjectIsBuild1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_OwnerProjectIsBuild = value
                Me.SendPropertyChanged("MW_OwnerProjectIsBuild")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_OwnerProjectIsLic", DbType:="SmallInt")>  _
    Public Property MW_OwnerProjectIsLic() As System.Nullable(Of Short)
        Get
            Return Me._MW_OwnerProjectIsLic
        End Get
        Set
            If (Me._MW_OwnerProjectIsLic.Equals(value) = false) Then
                If Me._MW_OwnerProjectIsLic1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_OwnerProjectIsLic = value
                Me.SendPropertyChanged("MW_OwnerProjectIsLic")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_OwnerProjectIsRecord", DbType:="SmallInt")>  _
    Public Property MW_OwnerProjectIsRecord() As System.Nullable(Of Short)
        Get
            Return Me._MW_OwnerProjectIsRecord
        End Get
        Set
            If (Me._MW_OwnerProjectIsRecord.Equals(value) = false) Then
                If Me._MW_OwnerProjectIsRecord1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_OwnerProjectIsRecord = value
                Me.SendPropertyChanged("MW_OwnerProjectIsRecord")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int count column; MW_OwnerProjectIncludeUnderFloor is a separate keyed value, and this class
    ''' does not relate the two.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnderFloor", DbType:="Int")>  _
    Public Property UnderFloor() As System.Nullable(Of Integer)
        Get
            Return Me._UnderFloor
        End Get
        Set
            If (Me._UnderFloor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._UnderFloor = value
                Me.SendPropertyChanged("UnderFloor")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallInt key guarded by MW_OwnerProjectIncludeUnderFloor1 in the same way as the other
    ''' reference-backed keys.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_OwnerProjectIncludeUnderFloor", DbType:="SmallInt")>  _
    Public Property MW_OwnerProjectIncludeUnderFloor() As System.Nullable(Of Short)
        Get
            Return Me._MW_OwnerProjectIncludeUnderFloor
        End Get
        Set
            If (Me._MW_OwnerProjectIncludeUnderFloor.Equals(value) = false) Then
                If Me._MW_OwnerProjectIncludeUnderFloor1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_OwnerProjectIncludeUnderFloor = value
                Me.SendPropertyChanged("MW_OwnerProjectIncludeUnderFloor")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallInt key for MW_FloorType1; the reference setter below keeps this field in step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FloorType", DbType:="SmallInt")>  _
    Public Property MW_FloorType() As System.Nullable(Of Short)
        Get
            Return Me._MW_FloorType
        End Get
        Set
            If (Me._MW_FloorType.Equals(value) = false) Then
                If Me._MW_FloorType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_FloorType = value
                Me.SendPropertyChanged("MW_FloorType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10), so a postal code shorter than ten characters comes back padded with spaces;
    ''' compare trimmed values when matching.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PostalCode", DbType:="NChar(10)")>  _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set
            If (String.Equals(Me._PostalCode, value) = false) Then
                Me.SendPropertyChanging
                Me._PostalCode = value
                Me.SendPropertyChanged("PostalCode")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallInt key for MW_GasReportBranchType1, refused once that reference is loaded or assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasReportBranchType", DbType:="SmallInt")>  _
    Public Property MW_GasReportBranchType() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasReportBranchType
        End Get
        Set
            If (Me._MW_GasReportBranchType.Equals(value) = false) Then
                If Me._MW_GasReportBranchType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_GasReportBranchType = value
                Me.SendPropertyChanged("MW_GasReportBranchType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Key for MemberCore1, guarded like the others. It shares its name with the MemberCore type,
    ''' which is why the reference property carries the 1 suffix.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' BigInt column mapped to Long; it has no reference, so it is written like any plain column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DEMIS_BULD_ID", DbType:="BigInt")>  _
    Public Property DEMIS_BULD_ID() As System.Nullable(Of Long)
        Get
            Return Me._DEMIS_BULD_ID
        End Get
        Set
            If (Me._DEMIS_BULD_ID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DEMIS_BULD_ID = value
                Me.SendPropertyChanged("DEMIS_BULD_ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Int count with no link to CountFloor or CandidateCount in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitCount", DbType:="Int")>  _
    Public Property UnitCount() As System.Nullable(Of Integer)
        Get
            Return Me._UnitCount
        End Get
        Set
            If (Me._UnitCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._UnitCount = value
                Me.SendPropertyChanged("UnitCount")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(2500) text, the same size as StructureType; length is enforced only by the
    ''' database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminUserComment", DbType:="NVarChar(2500)")>  _
    Public Property AdminUserComment() As String
        Get
            Return Me._AdminUserComment
        End Get
        Set
            If (String.Equals(Me._AdminUserComment, value) = false) Then
                Me.SendPropertyChanging
                Me._AdminUserComment = value
                Me.SendPropertyChanged("AdminUserComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(3500), the widest text column in the table; longer text fails only when changes are
    ''' submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerComment", DbType:="NVarChar(3500)")>  _
    Public Property OwnerComment() As String
        Get
            Return Me._OwnerComment
        End Get
        Set
            If (String.Equals(Me._OwnerComment, value) = false) Then
                Me.SendPropertyChanging
                Me._OwnerComment = value
                Me.SendPropertyChanged("OwnerComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Free text up to 250 characters, stored as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FullNameForOwner", DbType:="NVarChar(250)")>  _
    Public Property FullNameForOwner() As String
        Get
            Return Me._FullNameForOwner
        End Get
        Set
            If (String.Equals(Me._FullNameForOwner, value) = false) Then
                Me.SendPropertyChanging
                Me._FullNameForOwner = value
                Me.SendPropertyChanged("FullNameForOwner")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Free text up to 250 characters, stored as given and compared ordinally.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LawerForOwner", DbType:="NVarChar(250)")>  _
    Public Property LawerForOwner() As String
        Get
            Return Me._LawerForOwner
        End Get
        Set
            If (String.Equals(Me._LawerForOwner, value) = false) Then
                Me.SendPropertyChanging
                Me._LawerForOwner = value
                Me.SendPropertyChanged("LawerForOwner")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Free text up to 250 characters with no format check here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegPlak", DbType:="NVarChar(250)")>  _
    Public Property RegPlak() As String
        Get
            Return Me._RegPlak
        End Get
        Set
            If (String.Equals(Me._RegPlak, value) = false) Then
                Me.SendPropertyChanging
                Me._RegPlak = value
                Me.SendPropertyChanged("RegPlak")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The only BI_ column backed by a reference property, so unlike BI_Province it throws when
    ''' BI_OwnerProjectLicType1 is already loaded or assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_OwnerProjectLicType", DbType:="SmallInt")>  _
    Public Property BI_OwnerProjectLicType() As System.Nullable(Of Short)
        Get
            Return Me._BI_OwnerProjectLicType
        End Get
        Set
            If (Me._BI_OwnerProjectLicType.Equals(value) = false) Then
                If Me._BI_OwnerProjectLicType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_OwnerProjectLicType = value
                Me.SendPropertyChanged("BI_OwnerProjectLicType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' One-to-many link to the children whose OwnerProject column equals this row's ID. For an
    ''' object that came from a query, the set loads on first use when deferred loading is on; on a
    ''' new object it starts empty.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerProject_OwnerStructureType", Storage:="_OwnerStructureTypes", ThisKey:="ID", OtherKey:="OwnerProject")>  _
    Public Property OwnerStructureTypes() As EntitySet(Of OwnerStructureType)
        Get
            Return Me._OwnerStructureTypes
        End Get
        Set
            ' Assign replaces the contents of the existing set instead of swapping in the given
            ' object, so code already holding the set keeps seeing the live collection.
            Me._OwnerStructureTypes.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerProject_OwnerGasRequest", Storage:="_OwnerGasRequests", ThisKey:="ID", OtherKey:="OwnerProject")>  _
    Public Property OwnerGasRequests() As EntitySet(Of OwnerGasRequest)
        Get
            Return Me._OwnerGasRequests
        End Get
        Set
            ' Items from the assigned collection end up in this project's set; the caller's
            ' collection itself does not become the stored set.
            Me._OwnerGasRequests.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerProject_OwnerMemberDeclare", Storage:="_OwnerMemberDeclares", ThisKey:="ID", OtherKey:="OwnerProject")>  _
    Public Property OwnerMemberDeclares() As EntitySet(Of OwnerMemberDeclare)
        Get
            Return Me._OwnerMemberDeclares
        End Get
        Set
            ' Children added through this set get their back reference pointed here by
            ' attach_OwnerMemberDeclares.
            Me._OwnerMemberDeclares.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerProject_OwnerProjectFile", Storage:="_OwnerProjectFiles", ThisKey:="ID", OtherKey:="OwnerProject")>  _
    Public Property OwnerProjectFiles() As EntitySet(Of OwnerProjectFile)
        Get
            Return Me._OwnerProjectFiles
        End Get
        Set
            Me._OwnerProjectFiles.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerProject_OwnerProjectTemplate", Storage:="_OwnerProjectTemplates", ThisKey:="ID", OtherKey:="OwnerProject")>  _
    Public Property OwnerProjectTemplates() As EntitySet(Of OwnerProjectTemplate)
        Get
            Return Me._OwnerProjectTemplates
        End Get
        Set
            Me._OwnerProjectTemplates.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Same shape as the other child sets; OwnerProjectDraft rows link here through their
    ''' OwnerProject column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerProject_OwnerProjectDraft", Storage:="_OwnerProjectDrafts", ThisKey:="ID", OtherKey:="OwnerProject")>  _
    Public Property OwnerProjectDrafts() As EntitySet(Of OwnerProjectDraft)
        Get
            Return Me._OwnerProjectDrafts
        End Get
        Set
            Me._OwnerProjectDrafts.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Many-to-one link to the MW_FloorType row whose ID equals this row's MW_FloorType column.
    ''' IsForeignKey marks this side as holding the key, so the setter must keep that key field in
    ''' step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_FloorType_OwnerProject", Storage:="_MW_FloorType1", ThisKey:="MW_FloorType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_FloorType1() As MW_FloorType
        Get
            ' Reading Entity may load the referenced row on demand when the object is attached and
            ' deferred loading is on; on a new object it returns Nothing until something is
            ' assigned.
            Return Me._MW_FloorType1.Entity
        End Get
        Set
            ' The previous parent is captured before anything changes so it can be unlinked
            ' afterwards; reading it here can itself cause the deferred load.
            Dim previousValue As MW_FloorType = Me._MW_FloorType1.Entity
            ' The body also runs when the values compare equal but nothing has been loaded or
            ' assigned yet, for example assigning Nothing on a new object. That marks the
            ' reference as assigned, after which the MW_FloorType key can no longer be changed
            ' directly.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_FloorType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' Entity is cleared before this project is removed from the old parent's
                ' OwnerProjects. If that removal leads back into this setter with Nothing, the
                ' values already match and the call stops instead of looping.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_FloorType1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                ' The new parent is stored before it is told about this project, so a re-entrant
                ' assignment of the same parent finds nothing to do.
                Me._MW_FloorType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    ' The key field is written directly, not through the MW_FloorType property,
                    ' because that property would now throw. As a result no PropertyChanged is
                    ' raised for the key column itself.
                    Me._MW_FloorType = value.ID
                Else
                    ' Clearing the reference clears the key too: a row holding MW_FloorType 3 ends
                    ' with Nothing there and is saved with a NULL key.
                    Me._MW_FloorType = CType(Nothing,Nullable(Of Short))
                End If
                ' Only the reference's name is announced, so listeners bound to MW_FloorType must
                ' also watch MW_FloorType1.
                Me.SendPropertyChanged("MW_FloorType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Moving a project from parent A to parent B removes it from A.OwnerProjects, adds it to
    ''' B.OwnerProjects and copies B.ID into the key, all between one Changing and one Changed
    ''' event.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasReportBranchType_OwnerProject", Storage:="_MW_GasReportBranchType1", ThisKey:="MW_GasReportBranchType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_GasReportBranchType1() As MW_GasReportBranchType
        Get
            Return Me._MW_GasReportBranchType1.Entity
        End Get
        Set
            Dim previousValue As MW_GasReportBranchType = Me._MW_GasReportBranchType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_GasReportBranchType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_GasReportBranchType1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._MW_GasReportBranchType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    Me._MW_GasReportBranchType = value.ID
                Else
                    Me._MW_GasReportBranchType = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_GasReportBranchType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same unlink, link and key-copy sequence as MW_FloorType1, targeting the
    ''' MW_OwnerProjectIncludeUnderFloor key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerProjectIncludeUnderFloor_OwnerProject", Storage:="_MW_OwnerProjectIncludeUnderFloor1", ThisKey:="MW_OwnerProjectIncludeUnderFloor", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_OwnerProjectIncludeUnderFloor1() As MW_OwnerProjectIncludeUnderFloor
        Get
            Return Me._MW_OwnerProjectIncludeUnderFloor1.Entity
        End Get
        Set
            Dim previousValue As MW_OwnerProjectIncludeUnderFloor = Me._MW_OwnerProjectIncludeUnderFloor1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_OwnerProjectIncludeUnderFloor1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_OwnerProjectIncludeUnderFloor1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._MW_OwnerProjectIncludeUnderFloor1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    Me._MW_OwnerProjectIncludeUnderFloor = value.ID
                Else
                    Me._MW_OwnerProjectIncludeUnderFloor = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_OwnerProjectIncludeUnderFloor1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning a row here is the way to change MW_OwnerProjectIsBuild once the reference is
    ''' loaded, since the key setter then refuses changes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerProjectIsBuild_OwnerProject", Storage:="_MW_OwnerProjectIsBuild1", ThisKey:="MW_OwnerProjectIsBuild", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_OwnerProjectIsBuild1() As MW_OwnerProjectIsBuild
        Get
            Return Me._MW_OwnerProjectIsBuild1.Entity
        End Get
        Set
            Dim previousValue As MW_OwnerProjectIsBuild = Me._MW_OwnerProjectIsBuild1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_OwnerProjectIsBuild1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_OwnerProjectIsBuild1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._MW_OwnerProjectIsBuild1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    Me._MW_OwnerProjectIsBuild = value.ID
                Else
                    Me._MW_OwnerProjectIsBuild = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_OwnerProjectIsBuild1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The old and new parents' OwnerProjects collections are both updated, so both sides agree
    ''' even before SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerProjectIsLic_OwnerProject", Storage:="_MW_OwnerProjectIsLic1", ThisKey:="MW_OwnerProjectIsLic", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_OwnerProjectIsLic1() As MW_OwnerProjectIsLic
        Get
            Return Me._MW_OwnerProjectIsLic1.Entity
        End Get
        Set
            Dim previousValue As MW_OwnerProjectIsLic = Me._MW_OwnerProjectIsLic1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_OwnerProjectIsLic1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_OwnerProjectIsLic1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._MW_OwnerProjectIsLic1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    Me._MW_OwnerProjectIsLic = value.ID
                Else
                    Me._MW_OwnerProjectIsLic = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_OwnerProjectIsLic1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reference for MW_OwnerProjectIsRecord; clearing it writes a Nothing Short key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerProjectIsRecord_OwnerProject", Storage:="_MW_OwnerProjectIsRecord1", ThisKey:="MW_OwnerProjectIsRecord", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_OwnerProjectIsRecord1() As MW_OwnerProjectIsRecord
        Get
            Return Me._MW_OwnerProjectIsRecord1.Entity
        End Get
        Set
            Dim previousValue As MW_OwnerProjectIsRecord = Me._MW_OwnerProjectIsRecord1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_OwnerProjectIsRecord1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_OwnerProjectIsRecord1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._MW_OwnerProjectIsRecord1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    Me._MW_OwnerProjectIsRecord = value.ID
                Else
                    Me._MW_OwnerProjectIsRecord = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_OwnerProjectIsRecord1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reference counterpart of MW_ProjectOwnerType, keyed by a SmallInt ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectOwnerType_OwnerProject", Storage:="_MW_ProjectOwnerType1", ThisKey:="MW_ProjectOwnerType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_ProjectOwnerType1() As MW_ProjectOwnerType
        Get
            Return Me._MW_ProjectOwnerType1.Entity
        End Get
        Set
            Dim previousValue As MW_ProjectOwnerType = Me._MW_ProjectOwnerType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_ProjectOwnerType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ProjectOwnerType1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._MW_ProjectOwnerType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    Me._MW_ProjectOwnerType = value.ID
                Else
                    Me._MW_ProjectOwnerType = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ProjectOwnerType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal-keyed reference. Clearing it writes a Nothing Decimal, not 0, so the column becomes
    ''' NULL rather than pointing at a row with ID 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerRegisterInfo_OwnerProject", Storage:="_OwnerRegisterInfo1", ThisKey:="OwnerRegisterInfo", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OwnerRegisterInfo1() As OwnerRegisterInfo
        Get
            Return Me._OwnerRegisterInfo1.Entity
        End Get
        Set
            Dim previousValue As OwnerRegisterInfo = Me._OwnerRegisterInfo1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerRegisterInfo1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._OwnerRegisterInfo1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    ' The parent's ID is copied as it stands at assignment time; a parent not yet
                    ' inserted still carries its default ID here until the inserts are submitted.
                    Me._OwnerRegisterInfo = value.ID
                Else
                    Me._OwnerRegisterInfo = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("OwnerRegisterInfo1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reference counterpart of ProjectNID, following the same order of unlink, link and key copy.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_OwnerProject", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reference for BI_OwnerProjectLicType; its parent class also exposes an OwnerProjects
    ''' collection that this setter updates.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_OwnerProjectLicType_OwnerProject", Storage:="_BI_OwnerProjectLicType1", ThisKey:="BI_OwnerProjectLicType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_OwnerProjectLicType1() As BI_OwnerProjectLicType
        Get
            Return Me._BI_OwnerProjectLicType1.Entity
        End Get
        Set
            Dim previousValue As BI_OwnerProjectLicType = Me._BI_OwnerProjectLicType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_OwnerProjectLicType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_OwnerProjectLicType1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._BI_OwnerProjectLicType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    Me._BI_OwnerProjectLicType = value.ID
                Else
                    Me._BI_OwnerProjectLicType = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("BI_OwnerProjectLicType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last reference, keyed by the Decimal MemberCore column. The property adds the 1 suffix
    ''' because MemberCore is already the name of the key property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_OwnerProject", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.OwnerProjects.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjects.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised before a change with the shared empty-name args; a tracking DataContext subscribes
    ''' here.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised after a change with the property name.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanging only when there are subscribers, with the shared args from the top
    ''' of the class. It is Overridable, but an override that does not raise the event leaves a
    ''' tracking DataContext unaware of edits.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Allocates fresh args for each call. The names passed in are literal strings, so renaming a
    ''' property means updating its string to keep bindings working.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the OwnerStructureTypes set when a child is added. This project first signals a
    ''' pending change, then points the child's OwnerProject1 reference here so both ends agree.
    ''' </summary>
    Private Sub attach_OwnerStructureTypes(ByVal entity As OwnerStructureType)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Me
    End Sub
    
    ''' <summary>
    ''' Called by the set on removal; setting the child's reference to Nothing unlinks it from this
    ''' project.
    ''' </summary>
    Private Sub detach_OwnerStructureTypes(ByVal entity As OwnerStructureType)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Nothing
    End Sub
    
    ''' <summary>
    ''' SendPropertyChanging comes first so a tracker snapshots this project before the collection
    ''' edit reaches the child.
    ''' </summary>
    Private Sub attach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Me
    End Sub
    
    Private Sub detach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Attach callback for OwnerMemberDeclares, the same two-step pattern as the other sets.
    ''' </summary>
    Private Sub attach_OwnerMemberDeclares(ByVal entity As OwnerMemberDeclare)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Me
    End Sub
    
    Private Sub detach_OwnerMemberDeclares(ByVal entity As OwnerMemberDeclare)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Attach callback for OwnerProjectFiles; runs for every item added, including through Assign.
    ''' </summary>
    Private Sub attach_OwnerProjectFiles(ByVal entity As OwnerProjectFile)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Me
    End Sub
    
    Private Sub detach_OwnerProjectFiles(ByVal entity As OwnerProjectFile)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Attach callback for OwnerProjectTemplates.
    ''' </summary>
    Private Sub attach_OwnerProjectTemplates(ByVal entity As OwnerProjectTemplate)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Me
    End Sub
    
    Private Sub detach_OwnerProjectTemplates(ByVal entity As OwnerProjectTemplate)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Attach callback for OwnerProjectDrafts.
    ''' </summary>
    Private Sub attach_OwnerProjectDrafts(ByVal entity As OwnerProjectDraft)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Me
    End Sub
    
    ''' <summary>
    ''' Detach callback for OwnerProjectDrafts; it clears the child's back reference.
    ''' </summary>
    Private Sub detach_OwnerProjectDrafts(ByVal entity As OwnerProjectDraft)
        Me.SendPropertyChanging
        entity.OwnerProject1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Auto-implemented properties without ColumnAttribute. LINQ to SQL neither loads nor saves
    ''' them, they raise no change events, and they start as Nothing on every instance, including
    ''' ones from a query.
    ''' </summary>
    Public Property Extra_StructureType As String

    ''' <summary>
    ''' Held as strings, so no numeric parsing or range check happens in this class.
    ''' </summary>
    Public Property Extra_Lat As String

    Public Property Extra_Lng As String

    Public Property Extra_IsFromAgent As String

    ''' <summary>
    ''' Separate from the NID column; nothing here copies one into the other.
    ''' </summary>
    Public Property Extra_NationalCode As String

    Public Property Extra_SendTo_Memar As String

    ''' <summary>
    ''' Because these properties map to no column, using any Extra_ property inside a LINQ query
    ''' against the table fails translation; set and read them only in memory.
    ''' </summary>
    Public Property Extra_BI_StepEvvilinCoreSystemTypeForGasRequest As String

End Class
