' Maps one row of dbo.ProjectNIDHistory for LINQ to SQL. Every column is a private field behind a
' property whose setter acts only when the value differs, raising PropertyChanging before the
' write and PropertyChanged after it; that is how the DataContext learns what to update. Eight
' foreign-key columns also have EntityRef associations whose setters keep the key field, the
' referenced object and its ProjectNIDHistories collection in step. The matching scalar setters
' refuse changes once that reference is loaded or assigned. The ProjectNIDs EntitySet covers the
' reverse link through attach and detach callbacks, and the database fills in ID and ReqNo.
Imports Persia
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports SelnoFenEnum

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProjectNIDHistory")>  _
Public Class ProjectNIDHistory
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared PropertyChangingEventArgs with an empty property name is sent for every change.
    ''' PropertyChanging listeners therefore learn only that this entity is about to change, not
    ''' which member. LINQ to SQL's change tracker needs nothing more, because it copies the
    ''' entity's original values on the first such event. Sharing the instance also avoids an
    ''' allocation on every setter call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Primary key filled from the database identity. It is zero on a newly constructed object
    ''' until SubmitChanges reads the generated value back, as set up by the mapping on ID.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' District through Shop, except Block, are nullable Short fields mapped to SmallInt columns.
    ''' Each holds either Nothing (database NULL) or a whole number from -32768 to 32767. Block
    ''' alone is a nullable Integer mapped to Int.
    ''' </summary>
    Private _District As System.Nullable(Of Short)
    
    Private _Region As System.Nullable(Of Short)
    
    Private _Block As System.Nullable(Of Integer)
    
    Private _House As System.Nullable(Of Short)
    
    Private _Building As System.Nullable(Of Short)
    
    Private _Apartment As System.Nullable(Of Short)
    
    Private _Shop As System.Nullable(Of Short)
    
    ''' <summary>
    ''' String fields stay Nothing until they are assigned or loaded. Nothing is written as NULL,
    ''' which every text column here accepts except ReqNo, the only one declared NOT NULL.
    ''' </summary>
    Private _NID As String
    
    Private _OwnerFullName As String
    
    Private _Description As String
    
    ''' <summary>
    ''' BI_Province and BI_City are plain nullable Int columns. Unlike the BI_Region and BI_EsRegion
    ''' key fields further down, they have no association property and no setter guard in this
    ''' class.
    ''' </summary>
    Private _BI_Province As System.Nullable(Of Integer)
    
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _MobileProject As String
    
    Private _PhoneProject As String
    
    Private _AddressProject As String
    
    Private _ReqNoPOne As String
    
    Private _ReqNoPTwo As String
    
    ''' <summary>
    ''' Holds a value produced by the database. Whatever is stored here before a submit is replaced
    ''' when LINQ to SQL refreshes ReqNo, as set up by its mapping.
    ''' </summary>
    Private _ReqNo As String
    
    Private _RefNo As String
    
    ''' <summary>
    ''' This field and the seven other key fields paired with an EntityRef below are written
    ''' directly by the association setters. Those seven are BI_ProjectLicType, BI_Region,
    ''' BI_GroupProjectType, BI_EsRegion, MW_ProjectStatuse, MW_SysProjectNID and MW_Validation.
    ''' Writing the field directly skips the scalar setter's guard and its change events.
    ''' </summary>
    Private _BI_ProjectReqType As System.Nullable(Of Integer)
    
    Private _TotalMetraj As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' PercentProject and MainMetraj are nullable Double mapped to Float, so values round-trip as
    ''' binary floating point. The setter's equality test is exact, with no tolerance, so a value
    ''' that differs only in its last bit still counts as a change.
    ''' </summary>
    Private _PercentProject As System.Nullable(Of Double)
    
    Private _MainMetraj As System.Nullable(Of Double)
    
    Private _LevelJob As String
    
    Private _BI_ProjectLicType As System.Nullable(Of Integer)
    
    Private _LiceNo As String
    
    Private _LiceDate As String
    
    Private _MaxFloor As System.Nullable(Of Integer)
    
    Private _RegPlak As String
    
    Private _BI_Region As System.Nullable(Of Integer)
    
    Private _YearWork As System.Nullable(Of Integer)
    
    Private _BI_GroupProjectType As System.Nullable(Of Short)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Date-like values in this class are kept as text, not DateTime. ModifiedDate, CreatedDate,
    ''' RegisterDate and RequestDate map to fixed-width NChar(10). LiceDate and FinalDate use
    ''' NVarChar(20), and ActivityDate and MemberCoreAgentDateTime use NVarChar(250). Nothing here
    ''' parses or checks their format.
    ''' </summary>
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _BI_EsRegion As System.Nullable(Of Integer)
    
    Private _StructureType As String
    
    Private _MW_ProjectStatuse As System.Nullable(Of Short)
    
    Private _RegisterDate As String
    
    Private _RequestDate As String
    
    Private _MW_SysProjectNID As System.Nullable(Of Short)
    
    Private _SysProjectNIDInfo As String
    
    Private _ActivityDate As String
    
    Private _CountFloor As System.Nullable(Of Integer)
    
    Private _ArchiveComment As String
    
    Private _FinalDate As String
    
    Private _MW_Validation As System.Nullable(Of Short)
    
    Private _ValidationComment As String
    
    Private _MemberShipESNo As String
    
    Private _MeberCoreFullName As String
    
    ''' <summary>
    ''' MemberCore and MemberCoreAgent are nullable Decimal mapped to Decimal(36,0), the same
    ''' database type as ID. A scale of 0 means the columns store whole numbers only.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _UnderFloor As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' MW_FloorType shares the MW_ prefix with the guarded key fields, but it has no EntityRef in
    ''' this class, so its setter never throws.
    ''' </summary>
    Private _MW_FloorType As System.Nullable(Of Short)
    
    Private _PreNID As String
    
    Private _UnderMetraj As System.Nullable(Of Integer)
    
    Private _MemberCoreAgent As System.Nullable(Of Decimal)
    
    Private _MemberCoreAgentDateTime As String
    
    Private _MemberCoreAgentUser As String
    
    Private _MemberCoreAgentPrint As String
    
    ''' <summary>
    ''' Holds the ProjectNID rows whose ProjectNIDHistory column equals this row's ID. The
    ''' constructor creates the EntitySet once, with the attach and detach callbacks, and the
    ''' property setter only refills it through Assign and never replaces the object.
    ''' </summary>
    Private _ProjectNIDs As EntitySet(Of ProjectNID)
    
    ''' <summary>
    ''' Holders for the eight referenced entities. EntityRef is a structure, so each holder starts
    ''' with nothing loaded or assigned. When LINQ to SQL materializes a row with deferred loading,
    ''' it may put in a holder that loads the entity the first time the association property is
    ''' read.
    ''' </summary>
    Private _BI_GroupProjectType1 As EntityRef(Of BI_GroupProjectType)
    
    Private _BI_Region1 As EntityRef(Of BI_Region)
    
    Private _MW_ProjectStatuse1 As EntityRef(Of MW_ProjectStatuse)
    
    Private _MW_SysProjectNID1 As EntityRef(Of MW_SysProjectNID)
    
    Private _MW_Validation1 As EntityRef(Of MW_Validation)
    
    Private _BI_EsRegion1 As EntityRef(Of BI_EsRegion)
    
    Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)
    
    Private _BI_ProjectLicType1 As EntityRef(Of BI_ProjectLicType)
    
    ''' <summary>
    ''' LINQ to SQL calls this parameterless constructor when it materializes rows, and application
    ''' code calls it for new records. In both cases it only wires up the association holders and
    ''' raises no change events.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Passing attach_ProjectNIDs and detach_ProjectNIDs means every Add to or Remove from
        ' ProjectNIDs fixes the child's back-reference automatically. Callers therefore only need
        ' to touch one side of the relationship.
        Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
        ' Assigning Nothing to an EntityRef structure resets it to its default: an empty reference
        ' whose HasLoadedOrAssignedValue is False. That is what lets the scalar key setters accept
        ' values on a fresh object.
        Me._BI_GroupProjectType1 = Nothing
        Me._BI_Region1 = Nothing
        Me._MW_ProjectStatuse1 = Nothing
        Me._MW_SysProjectNID1 = Nothing
        Me._MW_Validation1 = Nothing
        Me._BI_EsRegion1 = Nothing
        Me._BI_ProjectReqType1 = Nothing
        Me._BI_ProjectLicType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated keeps ID out of the INSERT statement. AutoSync OnInsert makes LINQ to SQL read
    ''' the identity value back into _ID once the insert succeeds. As primary key, ID also
    ''' identifies the row in UPDATE and DELETE statements and in the DataContext's identity cache.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Decimal compares by value, so reassigning the same number raises no events. LINQ to
            ' SQL rejects a changed identity member on an entity it is already tracking, so
            ' changing ID after loading fails at submit time.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_District", DbType:="SmallInt")>  _
    Public Property District() As System.Nullable(Of Short)
        Get
            Return Me._District
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a number as
            ' different. For example, going from Nothing to 5 raises both events, while setting
            ' Nothing again raises none. Every nullable setter below uses the same comparison.
            If (Me._District.Equals(value) = false) Then
                ' The PropertyChanging call must come before the field write so the tracker's copy
                ' of the original still holds the old value. If it came after the write, the
                ' snapshot would already hold the new value and the change could go undetected.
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
    ''' NVarChar(50). The setter does no length check against the column width; all of the text
    ''' setters behave the same way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(50)")>  _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set
            ' String.Equals(String, String) compares ordinally and accepts Nothing on either side.
            ' Altering only the case of one letter therefore counts as a change and raises both
            ' events.
            If (String.Equals(Me._NID, value) = false) Then
                Me.SendPropertyChanging
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerFullName", DbType:="NVarChar(250)")>  _
    Public Property OwnerFullName() As String
        Get
            Return Me._OwnerFullName
        End Get
        Set
            If (String.Equals(Me._OwnerFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._OwnerFullName = value
                Me.SendPropertyChanged("OwnerFullName")
            End If
        End Set
    End Property
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MobileProject", DbType:="NVarChar(50)")>  _
    Public Property MobileProject() As String
        Get
            Return Me._MobileProject
        End Get
        Set
            If (String.Equals(Me._MobileProject, value) = false) Then
                Me.SendPropertyChanging
                Me._MobileProject = value
                Me.SendPropertyChanged("MobileProject")
            End If
        End Set
    End Property
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReqNoPOne", DbType:="NVarChar(50)")>  _
    Public Property ReqNoPOne() As String
        Get
            Return Me._ReqNoPOne
        End Get
        Set
            If (String.Equals(Me._ReqNoPOne, value) = false) Then
                Me.SendPropertyChanging
                Me._ReqNoPOne = value
                Me.SendPropertyChanged("ReqNoPOne")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReqNoPTwo", DbType:="NVarChar(50)")>  _
    Public Property ReqNoPTwo() As String
        Get
            Return Me._ReqNoPTwo
        End Get
        Set
            If (String.Equals(Me._ReqNoPTwo, value) = false) Then
                Me.SendPropertyChanging
                Me._ReqNoPTwo = value
                Me.SendPropertyChanged("ReqNoPTwo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ReqNo is computed by the database. IsDbGenerated leaves it out of INSERT and UPDATE
    ''' statements, and AutoSync Always re-reads it after both. UpdateCheck Never keeps it out of
    ''' the optimistic-concurrency WHERE clause. CanBeNull False matches the NOT NULL column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReqNo", AutoSync:=AutoSync.Always, DbType:="NVarChar(101) NOT NULL", CanBeNull:=false, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property ReqNo() As String
        Get
            Return Me._ReqNo
        End Get
        Set
            ' Assigning ReqNo in code still raises change events and marks the entity as changed.
            ' The assigned text is not sent to the database, and the refresh after SubmitChanges
            ' overwrites it.
            If (String.Equals(Me._ReqNo, value) = false) Then
                Me.SendPropertyChanging
                Me._ReqNo = value
                Me.SendPropertyChanged("ReqNo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNo", DbType:="NVarChar(50)")>  _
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
    ''' Key column for the BI_ProjectReqType1 association. Set this number directly only while that
    ''' reference is untouched. Otherwise assign the entity through BI_ProjectReqType1, whose setter
    ''' updates this field as well.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
    Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set
            If (Me._BI_ProjectReqType.Equals(value) = false) Then
                ' HasLoadedOrAssignedValue becomes True once BI_ProjectReqType1 has been read
                ' (which loads it) or assigned. Changing the key then would leave the loaded
                ' entity out of step with the number, so
                ' ForeignKeyReferenceAlreadyHasValueException is thrown instead. Setting the same
                ' value still passes, because the outer equality test skips this block.
                If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_ProjectReqType = value
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TotalMetraj maps to Int, so it ranges from -2147483648 to 2147483647. Nothing here checks it
    ''' against MainMetraj or UnderMetraj, which are separate columns with their own types.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalMetraj", DbType:="Int")>  _
    Public Property TotalMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._TotalMetraj
        End Get
        Set
            If (Me._TotalMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TotalMetraj = value
                Me.SendPropertyChanged("TotalMetraj")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Float is SQL Server's 8-byte floating-point type, which matches Double, so values are stored
    ''' without narrowing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentProject", DbType:="Float")>  _
    Public Property PercentProject() As System.Nullable(Of Double)
        Get
            Return Me._PercentProject
        End Get
        Set
            ' The nullable comparison reaches Double.Equals, which treats NaN as equal to NaN and
            ' 0.0 as equal to -0.0. Those reassignments therefore raise no events.
            If (Me._PercentProject.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PercentProject = value
                Me.SendPropertyChanged("PercentProject")
            End If
        End Set
    End Property
    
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
    ''' NVarChar(250), like several other free-text columns here (OwnerFullName, Description,
    ''' AddressProject, LiceNo, RegPlak and others). Each setter stores whatever text it is given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LevelJob", DbType:="NVarChar(250)")>  _
    Public Property LevelJob() As String
        Get
            Return Me._LevelJob
        End Get
        Set
            If (String.Equals(Me._LevelJob, value) = false) Then
                Me.SendPropertyChanging
                Me._LevelJob = value
                Me.SendPropertyChanged("LevelJob")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectLicType", DbType:="Int")>  _
    Public Property BI_ProjectLicType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectLicType
        End Get
        Set
            If (Me._BI_ProjectLicType.Equals(value) = false) Then
                ' Same guard as BI_ProjectReqType, tied to the BI_ProjectLicType1 reference. Once
                ' that reference has been read or assigned, change this key by assigning a
                ' different entity to BI_ProjectLicType1.
                If Me._BI_ProjectLicType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_ProjectLicType = value
                Me.SendPropertyChanged("BI_ProjectLicType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LiceNo", DbType:="NVarChar(250)")>  _
    Public Property LiceNo() As String
        Get
            Return Me._LiceNo
        End Get
        Set
            If (String.Equals(Me._LiceNo, value) = false) Then
                Me.SendPropertyChanging
                Me._LiceNo = value
                Me.SendPropertyChanged("LiceNo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LiceDate", DbType:="NVarChar(20)")>  _
    Public Property LiceDate() As String
        Get
            Return Me._LiceDate
        End Get
        Set
            If (String.Equals(Me._LiceDate, value) = false) Then
                Me.SendPropertyChanging
                Me._LiceDate = value
                Me.SendPropertyChanged("LiceDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' MaxFloor, CountFloor and UnderFloor are independent nullable Int columns. Nothing in this
    ''' class checks them against each other, so inconsistent combinations are stored as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxFloor", DbType:="Int")>  _
    Public Property MaxFloor() As System.Nullable(Of Integer)
        Get
            Return Me._MaxFloor
        End Get
        Set
            If (Me._MaxFloor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MaxFloor = value
                Me.SendPropertyChanged("MaxFloor")
            End If
        End Set
    End Property
    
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
    ''' BI_Region is a separate Int column from the SmallInt Region field above. Only BI_Region is
    ''' linked to an entity (BI_Region1) and guarded by that link.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_Region", DbType:="Int")>  _
    Public Property BI_Region() As System.Nullable(Of Integer)
        Get
            Return Me._BI_Region
        End Get
        Set
            If (Me._BI_Region.Equals(value) = false) Then
                ' After BI_Region1 has been read or assigned, any attempt to change this number
                ' throws. For example, a region loaded with ID 2 blocks setting BI_Region to 3,
                ' while setting it to 2 again passes silently.
                If Me._BI_Region1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_Region = value
                Me.SendPropertyChanged("BI_Region")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_YearWork", DbType:="Int")>  _
    Public Property YearWork() As System.Nullable(Of Integer)
        Get
            Return Me._YearWork
        End Get
        Set
            If (Me._YearWork.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._YearWork = value
                Me.SendPropertyChanged("YearWork")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This key is SmallInt, so it is a nullable Short, narrower than the Int keys such as
    ''' BI_Region and BI_ProjectReqType. It is still guarded the same way through
    ''' BI_GroupProjectType1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GroupProjectType", DbType:="SmallInt")>  _
    Public Property BI_GroupProjectType() As System.Nullable(Of Short)
        Get
            Return Me._BI_GroupProjectType
        End Get
        Set
            If (Me._BI_GroupProjectType.Equals(value) = false) Then
                If Me._BI_GroupProjectType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_GroupProjectType = value
                Me.SendPropertyChanged("BI_GroupProjectType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Modifier and Creator are plain nullable Int columns with no association here. This class
    ''' does not fill them, or the matching date text, automatically; callers must set them.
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
    ''' NChar(10) is fixed width, so SQL Server pads shorter text with trailing spaces. A value read
    ''' back can differ from the one assigned, and the ordinal String.Equals test then sees a change
    ''' if the unpadded text is assigned again.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EsRegion", DbType:="Int")>  _
    Public Property BI_EsRegion() As System.Nullable(Of Integer)
        Get
            Return Me._BI_EsRegion
        End Get
        Set
            If (Me._BI_EsRegion.Equals(value) = false) Then
                ' Guard for the BI_EsRegion1 reference. The scalar key can only be set freely on a
                ' row whose reference has been neither read nor assigned.
                If Me._BI_EsRegion1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_EsRegion = value
                Me.SendPropertyChanged("BI_EsRegion")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' StructureType allows up to 2500 characters, far wider than most text columns here; the
    ''' setter puts no limit of its own on the text.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectStatuse", DbType:="SmallInt")>  _
    Public Property MW_ProjectStatuse() As System.Nullable(Of Short)
        Get
            Return Me._MW_ProjectStatuse
        End Get
        Set
            If (Me._MW_ProjectStatuse.Equals(value) = false) Then
                ' Same guard pattern as the other key fields. Once MW_ProjectStatuse1 is loaded or
                ' assigned, the status number is changed only by assigning a different entity
                ' there.
                If Me._MW_ProjectStatuse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_ProjectStatuse = value
                Me.SendPropertyChanged("MW_ProjectStatuse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegisterDate", DbType:="NChar(10)")>  _
    Public Property RegisterDate() As String
        Get
            Return Me._RegisterDate
        End Get
        Set
            If (String.Equals(Me._RegisterDate, value) = false) Then
                Me.SendPropertyChanging
                Me._RegisterDate = value
                Me.SendPropertyChanged("RegisterDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestDate", DbType:="NChar(10)")>  _
    Public Property RequestDate() As String
        Get
            Return Me._RequestDate
        End Get
        Set
            If (String.Equals(Me._RequestDate, value) = false) Then
                Me.SendPropertyChanging
                Me._RequestDate = value
                Me.SendPropertyChanged("RequestDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_SysProjectNID", DbType:="SmallInt")>  _
    Public Property MW_SysProjectNID() As System.Nullable(Of Short)
        Get
            Return Me._MW_SysProjectNID
        End Get
        Set
            If (Me._MW_SysProjectNID.Equals(value) = false) Then
                ' Guard for MW_SysProjectNID1. SysProjectNIDInfo, just below, is a separate
                ' free-text column that this setter does not touch.
                If Me._MW_SysProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_SysProjectNID = value
                Me.SendPropertyChanged("MW_SysProjectNID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(4000) is the widest fixed-limit NVarChar size SQL Server allows; ArchiveComment
    ''' uses the same width.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SysProjectNIDInfo", DbType:="NVarChar(4000)")>  _
    Public Property SysProjectNIDInfo() As String
        Get
            Return Me._SysProjectNIDInfo
        End Get
        Set
            If (String.Equals(Me._SysProjectNIDInfo, value) = false) Then
                Me.SendPropertyChanging
                Me._SysProjectNIDInfo = value
                Me.SendPropertyChanged("SysProjectNIDInfo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActivityDate", DbType:="NVarChar(250)")>  _
    Public Property ActivityDate() As String
        Get
            Return Me._ActivityDate
        End Get
        Set
            If (String.Equals(Me._ActivityDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ActivityDate = value
                Me.SendPropertyChanged("ActivityDate")
            End If
        End Set
    End Property
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ArchiveComment", DbType:="NVarChar(4000)")>  _
    Public Property ArchiveComment() As String
        Get
            Return Me._ArchiveComment
        End Get
        Set
            If (String.Equals(Me._ArchiveComment, value) = false) Then
                Me.SendPropertyChanging
                Me._ArchiveComment = value
                Me.SendPropertyChanged("ArchiveComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalDate", DbType:="NVarChar(20)")>  _
    Public Property FinalDate() As String
        Get
            Return Me._FinalDate
        End Get
        Set
            If (String.Equals(Me._FinalDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FinalDate = value
                Me.SendPropertyChanged("FinalDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set
            If (Me._MW_Validation.Equals(value) = false) Then
                ' Guard for MW_Validation1. ValidationComment is stored independently and is not
                ' cleared or checked when the validation key changes.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ValidationComment", DbType:="NVarChar(2500)")>  _
    Public Property ValidationComment() As String
        Get
            Return Me._ValidationComment
        End Get
        Set
            If (String.Equals(Me._ValidationComment, value) = false) Then
                Me.SendPropertyChanging
                Me._ValidationComment = value
                Me.SendPropertyChanged("ValidationComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberShipESNo", DbType:="NVarChar(250)")>  _
    Public Property MemberShipESNo() As String
        Get
            Return Me._MemberShipESNo
        End Get
        Set
            If (String.Equals(Me._MemberShipESNo, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberShipESNo = value
                Me.SendPropertyChanged("MemberShipESNo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MeberCoreFullName", DbType:="NVarChar(250)")>  _
    Public Property MeberCoreFullName() As String
        Get
            Return Me._MeberCoreFullName
        End Get
        Set
            If (String.Equals(Me._MeberCoreFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._MeberCoreFullName = value
                Me.SendPropertyChanged("MeberCoreFullName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Compared through the nullable Decimal equality, so 5 and 5.0 count as equal; the column's
    ''' scale of 0 keeps whole numbers only.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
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
    ''' Plain nullable Short with no guard, so any value in the SmallInt range is accepted
    ''' regardless of what related entities are loaded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FloorType", DbType:="SmallInt")>  _
    Public Property MW_FloorType() As System.Nullable(Of Short)
        Get
            Return Me._MW_FloorType
        End Get
        Set
            If (Me._MW_FloorType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_FloorType = value
                Me.SendPropertyChanged("MW_FloorType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' PreNID is an independent text column. Nothing here compares it with NID or updates it when
    ''' NID changes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PreNID", DbType:="NVarChar(250)")>  _
    Public Property PreNID() As String
        Get
            Return Me._PreNID
        End Get
        Set
            If (String.Equals(Me._PreNID, value) = false) Then
                Me.SendPropertyChanging
                Me._PreNID = value
                Me.SendPropertyChanged("PreNID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnderMetraj", DbType:="Int")>  _
    Public Property UnderMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._UnderMetraj
        End Get
        Set
            If (Me._UnderMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._UnderMetraj = value
                Me.SendPropertyChanged("UnderMetraj")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' MemberCoreAgent and the three text columns after it are separate fields. Setting one does
    ''' not fill or clear the others.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreAgent", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreAgent() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreAgent
        End Get
        Set
            If (Me._MemberCoreAgent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreAgent = value
                Me.SendPropertyChanged("MemberCoreAgent")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreAgentDateTime", DbType:="NVarChar(250)")>  _
    Public Property MemberCoreAgentDateTime() As String
        Get
            Return Me._MemberCoreAgentDateTime
        End Get
        Set
            If (String.Equals(Me._MemberCoreAgentDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreAgentDateTime = value
                Me.SendPropertyChanged("MemberCoreAgentDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreAgentUser", DbType:="NVarChar(250)")>  _
    Public Property MemberCoreAgentUser() As String
        Get
            Return Me._MemberCoreAgentUser
        End Get
        Set
            If (String.Equals(Me._MemberCoreAgentUser, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreAgentUser = value
                Me.SendPropertyChanged("MemberCoreAgentUser")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreAgentPrint", DbType:="NVarChar(250)")>  _
    Public Property MemberCoreAgentPrint() As String
        Get
            Return Me._MemberCoreAgentPrint
        End Get
        Set
            If (String.Equals(Me._MemberCoreAgentPrint, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreAgentPrint = value
                Me.SendPropertyChanged("MemberCoreAgentPrint")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' One-to-many link: ThisKey ID on this side matches OtherKey ProjectNIDHistory on ProjectNID.
    ''' There is no IsForeignKey, so this side owns no key column; the ProjectNID rows carry it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDHistory_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="ProjectNIDHistory")>  _
    Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
        Get
            Return Me._ProjectNIDs
        End Get
        Set
            ' Assign refills the existing set with the given items rather than swapping in a new
            ' EntitySet object. The callbacks wired in the constructor therefore stay in effect.
            Me._ProjectNIDs.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Many-to-one link that owns the key: IsForeignKey with ThisKey BI_GroupProjectType means this
    ''' row's BI_GroupProjectType column holds the referenced row's ID. LINQ to SQL uses this to
    ''' order inserts so that a new referenced row is written first.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GroupProjectType_ProjectNIDHistory", Storage:="_BI_GroupProjectType1", ThisKey:="BI_GroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property [BI_GroupProjectType1]() As BI_GroupProjectType
        Get
            ' When the DataContext set up deferred loading, reading Entity loads the referenced
            ' row on first access. After that, the scalar key setter is locked by its guard.
            Return Me._BI_GroupProjectType1.Entity
        End Get
        Set
            ' Reading Entity here can itself trigger a deferred load. The old entity is captured
            ' before anything changes so it can be unlinked after the holder is cleared.
            Dim previousValue As BI_GroupProjectType = Me._BI_GroupProjectType1.Entity
            ' Runs when the entity differs, or when the holder has never been loaded or assigned.
            ' For example, on a new object whose BI_GroupProjectType was set to 4, assigning
            ' Nothing here still runs and clears that key to Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_GroupProjectType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The holder is cleared before this row is removed from the old parent's
                ' collection. If that removal leads back into this setter with Nothing, the
                ' re-entrant call sees equal values on an assigned holder and returns without
                ' repeating the work.
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_GroupProjectType1.Entity = Nothing
                    previousValue.ProjectNIDHistories.Remove(Me)
                End If
                Me._BI_GroupProjectType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' The new parent's collection gets this row, and the key field takes value.ID
                    ' directly. For example, assigning a group type whose ID is 4 leaves
                    ' BI_GroupProjectType at 4 without passing through its guarded setter.
                    value.ProjectNIDHistories.Add(Me)
                    Me._BI_GroupProjectType = value.ID
                Else
                    ' Assigning Nothing leaves the reference empty but assigned, and the key
                    ' column is written as NULL on the next submit.
                    Me._BI_GroupProjectType = Nothing
                End If
                ' Only the association's name is reported here. No PropertyChanged is raised for
                ' BI_GroupProjectType itself even though its field changed, so bindings on the
                ' scalar key are not notified.
                Me.SendPropertyChanged("BI_GroupProjectType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same sequence as BI_GroupProjectType1, for the Int key BI_Region. Moving a row from a region
    ''' with ID 2 to one with ID 9 removes it from the first region's ProjectNIDHistories, adds it
    ''' to the second's and sets _BI_Region to 9. This setter itself raises one Changing and one
    ''' Changed event.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Region_ProjectNIDHistory", Storage:="_BI_Region1", ThisKey:="BI_Region", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property [BI_Region1]() As BI_Region
        Get
            Return Me._BI_Region1.Entity
        End Get
        Set
            Dim previousValue As BI_Region = Me._BI_Region1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_Region1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_Region1.Entity = Nothing
                    previousValue.ProjectNIDHistories.Remove(Me)
                End If
                Me._BI_Region1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ProjectNIDHistories.Add(Me)
                    Me._BI_Region = value.ID
                Else
                    Me._BI_Region = Nothing
                End If
                Me.SendPropertyChanged("BI_Region1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links the SmallInt MW_ProjectStatuse key to its entity. After this reference is read or
    ''' assigned, status changes must go through here, since the scalar setter would throw.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectStatuse_ProjectNIDHistory", Storage:="_MW_ProjectStatuse1", ThisKey:="MW_ProjectStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property [MW_ProjectStatuse1]() As MW_ProjectStatuse
        Get
            Return Me._MW_ProjectStatuse1.Entity
        End Get
        Set
            Dim previousValue As MW_ProjectStatuse = Me._MW_ProjectStatuse1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_ProjectStatuse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_ProjectStatuse1.Entity = Nothing
                    previousValue.ProjectNIDHistories.Remove(Me)
                End If
                Me._MW_ProjectStatuse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ProjectNIDHistories.Add(Me)
                    Me._MW_ProjectStatuse = value.ID
                Else
                    Me._MW_ProjectStatuse = Nothing
                End If
                Me.SendPropertyChanged("MW_ProjectStatuse1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reassigning the entity that is already loaded does nothing: Object.Equals finds it equal and
    ''' the holder is loaded. No events fire and neither collection is touched.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SysProjectNID_ProjectNIDHistory", Storage:="_MW_SysProjectNID1", ThisKey:="MW_SysProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property [MW_SysProjectNID1]() As MW_SysProjectNID
        Get
            Return Me._MW_SysProjectNID1.Entity
        End Get
        Set
            Dim previousValue As MW_SysProjectNID = Me._MW_SysProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_SysProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_SysProjectNID1.Entity = Nothing
                    previousValue.ProjectNIDHistories.Remove(Me)
                End If
                Me._MW_SysProjectNID1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ProjectNIDHistories.Add(Me)
                    Me._MW_SysProjectNID = value.ID
                Else
                    Me._MW_SysProjectNID = Nothing
                End If
                Me.SendPropertyChanged("MW_SysProjectNID1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning Nothing when the reference holds a validation entity whose ID is, say, 1 removes
    ''' this row from that entity's ProjectNIDHistories. It also leaves _MW_Validation as Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_ProjectNIDHistory", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property [MW_Validation1]() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.ProjectNIDHistories.Remove(Me)
                End If
                Me._MW_Validation1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ProjectNIDHistories.Add(Me)
                    Me._MW_Validation = value.ID
                Else
                    Me._MW_Validation = Nothing
                End If
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Object.Equals compares references unless the entity type overrides Equals. Two different
    ''' instances for the same database row would therefore count as different here and cause a full
    ''' unlink and relink.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_ProjectNIDHistory", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property [BI_EsRegion1]() As BI_EsRegion
        Get
            Return Me._BI_EsRegion1.Entity
        End Get
        Set
            Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_EsRegion1.Entity = Nothing
                    previousValue.ProjectNIDHistories.Remove(Me)
                End If
                Me._BI_EsRegion1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ProjectNIDHistories.Add(Me)
                    Me._BI_EsRegion = value.ID
                Else
                    Me._BI_EsRegion = Nothing
                End If
                Me.SendPropertyChanged("BI_EsRegion1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the way to change the BI_ProjectReqType key once BI_ProjectReqType1 has been
    ''' touched. Its direct write to _BI_ProjectReqType avoids the exception the scalar setter would
    ''' throw.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ProjectNIDHistory", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property [BI_ProjectReqType1]() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_ProjectReqType1.Entity = Nothing
                    previousValue.ProjectNIDHistories.Remove(Me)
                End If
                Me._BI_ProjectReqType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ProjectNIDHistories.Add(Me)
                    Me._BI_ProjectReqType = value.ID
                Else
                    Me._BI_ProjectReqType = Nothing
                End If
                Me.SendPropertyChanged("BI_ProjectReqType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The previous entity is unlinked before the new one is linked. Within this setter, a row is
    ''' therefore never in two BI_ProjectLicType collections at once.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectLicType_ProjectNIDHistory", Storage:="_BI_ProjectLicType1", ThisKey:="BI_ProjectLicType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property [BI_ProjectLicType1]() As BI_ProjectLicType
        Get
            Return Me._BI_ProjectLicType1.Entity
        End Get
        Set
            Dim previousValue As BI_ProjectLicType = Me._BI_ProjectLicType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_ProjectLicType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_ProjectLicType1.Entity = Nothing
                    previousValue.ProjectNIDHistories.Remove(Me)
                End If
                Me._BI_ProjectLicType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ProjectNIDHistories.Add(Me)
                    Me._BI_ProjectLicType = value.ID
                Else
                    Me._BI_ProjectLicType = Nothing
                End If
                Me.SendPropertyChanged("BI_ProjectLicType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Declared through the interface so the DataContext and data-binding code can subscribe.
    ''' Visual Basic creates a hidden PropertyChangingEvent field for it, which SendPropertyChanging
    ''' tests.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable so a derived class can add behaviour. An override must still raise the event or
    ''' call MyBase, or the change tracker stops seeing edits made through the setters.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' Skips the raise when nobody has subscribed, so a detached entity with no bindings pays
        ' only this test.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Called after each field write with the public property name, including the association names
    ''' that end in 1.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new event-args object carries the name each time, unlike the single shared empty
            ' one used for PropertyChanging.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' The EntitySet calls this when a ProjectNID is added to ProjectNIDs. SendPropertyChanging
    ''' comes first so this row is recorded as about to change before the link is made.
    ''' </summary>
    Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        ' Points the child's ProjectNIDHistory1 reference at this row: the child's side of the
        ' ThisKey ID and OtherKey ProjectNIDHistory link.
        entity.ProjectNIDHistory1 = Me
    End Sub
    
    ''' <summary>
    ''' The EntitySet calls this when a ProjectNID leaves ProjectNIDs, including removals made while
    ''' Assign refills the set.
    ''' </summary>
    Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        ' Clearing the child's ProjectNIDHistory1 breaks the link from the child's side, so both
        ' ends agree that the row no longer belongs to this history entry.
        entity.ProjectNIDHistory1 = Nothing
    End Sub
End Class
