' Maps one row of the dbo.MemberCoreLicense table to an object that LINQ to SQL can load, track
' and save. Each mapped property setter raises PropertyChanging before it writes its field and
' PropertyChanged after, so a DataContext can record original values before an edit. Scalar
' foreign-key columns and their matching EntityRef properties share one stored key. The entity
' setters copy the parent's ID into that key and move this object between parent collections,
' while the raw key setters refuse changes once a parent object is loaded or assigned. Three child
' EntitySets route additions and removals through attach and detach callbacks that point each
' child back at this license.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel


''' <summary>
''' The Table attribute names the database table. LINQ to SQL reads the Column and Association
''' attributes on the members below to build its mapping, so a member without an attribute is not
''' persisted.
''' </summary>
<Table(Name:="dbo.MemberCoreLicense")> _
Public Class MemberCoreLicense
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging event from every license object, so no
    ''' allocation happens per edit. Its empty property name means listeners learn only that
    ''' something is about to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field for the identity key. It is written by the ID setter and also by LINQ to SQL
    ''' itself, which reads the new value back from the database after an insert.
    ''' </summary>
    Private _ID As Decimal

    Private _Description As String

    ''' <summary>
    ''' Raw foreign-key value for the owning MemberCore row. The MemberCore1 setter also writes it
    ''' directly, which bypasses the guard in the MemberCore property.
    ''' </summary>
    Private _MemberCore As Decimal

    ''' <summary>
    ''' Dates in this class are kept as plain strings in NChar(10) columns. No date parsing or
    ''' validation happens here, so any text format passes through unchanged.
    ''' </summary>
    Private _IssuingDate As String

    Private _ConfirmDate As String

    Private _ExpireDate As String

    ''' <summary>
    ''' Nullable key shared with _BI_LicenseType1. It is kept in step with that reference whenever
    ''' the BI_LicenseType1 setter runs.
    ''' </summary>
    Private _BI_LicenseType As System.Nullable(Of Integer)

    Private _LicenseNO As String

    Private _TaskCountLicense As System.Nullable(Of Decimal)

    Private _BI_Province As System.Nullable(Of Integer)

    Private _BI_ProvinceActivity As System.Nullable(Of Integer)

    Private _PercentCapacity As System.Nullable(Of Decimal)

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _EconemicNo As String

    ''' <summary>
    ''' Nullable key pointing at a MemberCoreLicenseHistory row, held in step with
    ''' _MemberCoreLicenseHistory1 by that reference's setter.
    ''' </summary>
    Private _MemberCoreLicenseHistory As System.Nullable(Of Decimal)


    Private _ExtraLicenseNO As String

    Private _ExtraIssuingDate As String

    Private _ExtraConfirmDate As String

    Private _ExtraExpireDate As String


    ''' <summary>
    ''' The controller limits below are nullable Int columns with no range checks in this class.
    ''' Negative or inverted floor ranges are stored as given.
    ''' </summary>
    Private _MaxMetrajController As System.Nullable(Of Integer)

    Private _FromFloorController As System.Nullable(Of Integer)

    Private _EndFloorController As System.Nullable(Of Integer)

    Private _MaxMetrajSallonController As System.Nullable(Of Integer)

    Private _MaxHeightSallonController As System.Nullable(Of Integer)

    Private _MaxWeightSallonController As System.Nullable(Of Integer)

    ''' <summary>
    ''' The three MW_ keys are Short because their columns are SmallInt. Each pairs with an
    ''' EntityRef whose ID is copied back into it.
    ''' </summary>
    Private _MW_LiceCompanyType As System.Nullable(Of Short)

    Private _MW_ParamP As System.Nullable(Of Short)

    Private _MW_PlanLicType As System.Nullable(Of Short)

    Private _DateNewPlanLicType As String

    Private _DateNotNewPlanLicType As String

    ''' <summary>
    ''' Child collections are filled lazily or by assignment. They are created in the constructor
    ''' with callbacks that keep each child's back reference aligned with this object.
    ''' </summary>
    Private _MemberCoreRegions As EntitySet(Of MemberCoreRegion)

    Private _MemberCoreSpecializationHistories As EntitySet(Of MemberCoreSpecializationHistory)

    Private _MemberCoreSpecializations As EntitySet(Of MemberCoreSpecialization)

    ''' <summary>
    ''' Parent references are held in EntityRef wrappers so LINQ to SQL can defer loading.
    ''' HasLoadedOrAssignedValue on these wrappers decides whether the matching raw key may still be
    ''' edited.
    ''' </summary>
    Private _BI_LicenseType1 As EntityRef(Of BI_LicenseType)

    Private _BI_Province1 As EntityRef(Of BI_Province)

    ''' <summary>
    ''' A second reference to the same BI_Province table, tied to the BI_ProvinceActivity column
    ''' rather than BI_Province. Both reference fields are needed so one license can point at two
    ''' different provinces.
    ''' </summary>
    Private _BI_Province2 As EntityRef(Of BI_Province)

    Private _MemberCoreLicenseHistory1 As EntityRef(Of MemberCoreLicenseHistory)

    Private _MW_LiceCompanyType1 As EntityRef(Of MW_LiceCompanyType)

    Private _MW_ParamP1 As EntityRef(Of MW_ParamP)

    Private _MW_PlanLicType1 As EntityRef(Of MW_PlanLicType)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Every EntitySet and EntityRef must exist before any property is touched. The getters and
    ''' setters dereference these fields without null checks.
    ''' </summary>
    Public Sub New()
        ' Passing the attach and detach methods here means each Add or Remove on this set,
        ' including one done through Assign, calls back into this class to set the child's
        ' MemberCoreLicense1.
        Me._MemberCoreRegions = New EntitySet(Of MemberCoreRegion)(AddressOf Me.attach_MemberCoreRegions, AddressOf Me.detach_MemberCoreRegions)
        Me._MemberCoreSpecializationHistories = New EntitySet(Of MemberCoreSpecializationHistory)(AddressOf Me.attach_MemberCoreSpecializationHistories, AddressOf Me.detach_MemberCoreSpecializationHistories)
        Me._MemberCoreSpecializations = New EntitySet(Of MemberCoreSpecialization)(AddressOf Me.attach_MemberCoreSpecializations, AddressOf Me.detach_MemberCoreSpecializations)
        Me._BI_LicenseType1 = New EntityRef(Of BI_LicenseType)
        Me._BI_Province1 = New EntityRef(Of BI_Province)
        Me._BI_Province2 = New EntityRef(Of BI_Province)
        Me._MemberCoreLicenseHistory1 = New EntityRef(Of MemberCoreLicenseHistory)
        Me._MW_LiceCompanyType1 = New EntityRef(Of MW_LiceCompanyType)
        Me._MW_ParamP1 = New EntityRef(Of MW_ParamP)
        Me._MW_PlanLicType1 = New EntityRef(Of MW_PlanLicType)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub

    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the database assigns the value on insert, and
    ''' LINQ to SQL copies it back into _ID after SubmitChanges. Until then a new object holds the
    ''' Decimal default of 0.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Only a real change raises events. Assigning the same key again leaves change
            ' tracking and any bound UI untouched.
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(500)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' String.Equals compares ordinally and treats two Nothing values as equal. Setting
            ' Nothing over Nothing therefore raises no events, while Nothing against an empty
            ' string counts as a change.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL, so every saved license must carry an owning MemberCore key.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")> _
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Decimal)
            If (Me._MemberCore <> value) Then
                ' Once MemberCore1 has been loaded or assigned, the raw key is locked. Changing
                ' the owner then has to go through MemberCore1, so the key and the object
                ' reference cannot disagree.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_IssuingDate", DbType:="NChar(10)")> _
    Public Property IssuingDate() As String
        Get
            Return Me._IssuingDate
        End Get
        Set(ByVal value As String)
            ' NChar(10) is fixed length, so SQL Server pads shorter values with trailing spaces. A
            ' value such as "1399/1/1" is read back with two spaces appended, and assigning the
            ' unpadded text again counts as a change.
            If (String.Equals(Me._IssuingDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._IssuingDate = value
                Me.SendPropertyChanged("IssuingDate")
            End If
        End Set
    End Property

    <Column(Storage:="_ConfirmDate", DbType:="NChar(10)")> _
    Public Property ConfirmDate() As String
        Get
            Return Me._ConfirmDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmDate = value
                Me.SendPropertyChanged("ConfirmDate")
            End If
        End Set
    End Property

    <Column(Storage:="_ExpireDate", DbType:="NChar(10)")> _
    Public Property ExpireDate() As String
        Get
            Return Me._ExpireDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExpireDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExpireDate = value
                Me.SendPropertyChanged("ExpireDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int foreign key to BI_LicenseType. Nothing stores NULL and leaves the license
    ''' without a type.
    ''' </summary>
    <Column(Storage:="_BI_LicenseType", DbType:="Int")> _
    Public Property BI_LicenseType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_LicenseType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable(Of Integer).Equals treats two empty values as equal and compares the
            ' contents otherwise. For example, 5 against 5 or Nothing against Nothing skips the
            ' setter, while Nothing against 5 proceeds.
            If (Me._BI_LicenseType.Equals(value) = False) Then
                ' Same lock as MemberCore. After BI_LicenseType1 holds a loaded or assigned
                ' object, only that property may change the type.
                If Me._BI_LicenseType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_LicenseType = value
                Me.SendPropertyChanged("BI_LicenseType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check length. The NVarChar(250) limit is enforced only when the row
    ''' reaches the database.
    ''' </summary>
    <Column(Storage:="_LicenseNO", DbType:="NVarChar(250)")> _
    Public Property LicenseNO() As String
        Get
            Return Me._LicenseNO
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LicenseNO, value) = False) Then
                Me.SendPropertyChanging()
                Me._LicenseNO = value
                Me.SendPropertyChanged("LicenseNO")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,2) allows up to 16 digits before the point and two after it.
    ''' </summary>
    <Column(Storage:="_TaskCountLicense", DbType:="Decimal(18,2)")> _
    Public Property TaskCountLicense() As System.Nullable(Of Decimal)
        Get
            Return Me._TaskCountLicense
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._TaskCountLicense.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TaskCountLicense = value
                Me.SendPropertyChanged("TaskCountLicense")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This key links to BI_Province through the BI_Province1 reference. It is distinct from
    ''' BI_ProvinceActivity, which uses BI_Province2.
    ''' </summary>
    <Column(Storage:="_BI_Province", DbType:="Int")> _
    Public Property BI_Province() As System.Nullable(Of Integer)
        Get
            Return Me._BI_Province
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_Province.Equals(value) = False) Then
                If Me._BI_Province1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_Province = value
                Me.SendPropertyChanged("BI_Province")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_ProvinceActivity", DbType:="Int")> _
    Public Property BI_ProvinceActivity() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProvinceActivity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_ProvinceActivity.Equals(value) = False) Then
                ' The guard here checks _BI_Province2, not _BI_Province1. BI_ProvinceActivity is
                ' the key behind the second province reference.
                If Me._BI_Province2.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_ProvinceActivity = value
                Me.SendPropertyChanged("BI_ProvinceActivity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(10,2) holds at most eight integer digits, so the largest value the column can take
    ''' is 99999999.99.
    ''' </summary>
    <Column(Storage:="_PercentCapacity", DbType:="Decimal(10,2)")> _
    Public Property PercentCapacity() As System.Nullable(Of Decimal)
        Get
            Return Me._PercentCapacity
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._PercentCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PercentCapacity = value
                Me.SendPropertyChanged("PercentCapacity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not fill Modifier, ModifiedDate, Creator or CreatedDate automatically.
    ''' Callers must set them, and they are tracked like any other column.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")> _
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

    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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

    <Column(Storage:="_Creator", DbType:="Int")> _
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

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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
    ''' Free-text column with the same NVarChar(250) limit as LicenseNO. Edits are detected by
    ''' ordinal string comparison.
    ''' </summary>
    <Column(Storage:="_EconemicNo", DbType:="NVarChar(250)")> _
    Public Property EconemicNo() As String
        Get
            Return Me._EconemicNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EconemicNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._EconemicNo = value
                Me.SendPropertyChanged("EconemicNo")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Decimal(36,0) matches the identity type used for keys in this table. The value is nullable,
    ''' so a license can exist without a history row.
    ''' </summary>
    <Column(Storage:="_MemberCoreLicenseHistory", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreLicenseHistory() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreLicenseHistory
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreLicenseHistory.Equals(value) = False) Then
                ' Locked while _MemberCoreLicenseHistory1 holds a loaded or assigned history
                ' object.
                If Me._MemberCoreLicenseHistory1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreLicenseHistory = value
                Me.SendPropertyChanged("MemberCoreLicenseHistory")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Extra fields mirror LicenseNO and the three license dates with the same column types.
    ''' They are kept as independent columns with no link to the primary values.
    ''' </summary>
    <Column(Storage:="_ExtraLicenseNO", DbType:="NVarChar(250)")> _
    Public Property ExtraLicenseNO() As String
        Get
            Return Me._ExtraLicenseNO
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExtraLicenseNO, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExtraLicenseNO = value
                Me.SendPropertyChanged("ExtraLicenseNO")
            End If
        End Set
    End Property

    <Column(Storage:="_ExtraIssuingDate", DbType:="NChar(10)")> _
    Public Property ExtraIssuingDate() As String
        Get
            Return Me._ExtraIssuingDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExtraIssuingDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExtraIssuingDate = value
                Me.SendPropertyChanged("ExtraIssuingDate")
            End If
        End Set
    End Property

    <Column(Storage:="_ExtraConfirmDate", DbType:="NChar(10)")> _
    Public Property ExtraConfirmDate() As String
        Get
            Return Me._ExtraConfirmDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExtraConfirmDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExtraConfirmDate = value
                Me.SendPropertyChanged("ExtraConfirmDate")
            End If
        End Set
    End Property

    <Column(Storage:="_ExtraExpireDate", DbType:="NChar(10)")> _
    Public Property ExtraExpireDate() As String
        Get
            Return Me._ExtraExpireDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExtraExpireDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExtraExpireDate = value
                Me.SendPropertyChanged("ExtraExpireDate")
            End If
        End Set
    End Property


    <Column(Storage:="_MaxMetrajController", DbType:="Int")> _
    Public Property MaxMetrajController() As System.Nullable(Of Integer)
        Get
            Return Me._MaxMetrajController
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MaxMetrajController.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MaxMetrajController = value
                Me.SendPropertyChanged("MaxMetrajController")
            End If
        End Set
    End Property

    ''' <summary>
    ''' FromFloorController and EndFloorController are stored independently. No check enforces that
    ''' the start floor is not above the end floor.
    ''' </summary>
    <Column(Storage:="_FromFloorController", DbType:="Int")> _
    Public Property FromFloorController() As System.Nullable(Of Integer)
        Get
            Return Me._FromFloorController
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._FromFloorController.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._FromFloorController = value
                Me.SendPropertyChanged("FromFloorController")
            End If
        End Set
    End Property

    <Column(Storage:="_EndFloorController", DbType:="Int")> _
    Public Property EndFloorController() As System.Nullable(Of Integer)
        Get
            Return Me._EndFloorController
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._EndFloorController.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._EndFloorController = value
                Me.SendPropertyChanged("EndFloorController")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain public field with no Column attribute. LINQ to SQL neither loads nor saves it, and
    ''' assigning it raises no change events, so its value lives only in memory on this object.
    ''' </summary>
    Public Extra_MaxFloor As Integer

    <Column(Storage:="_MaxMetrajSallonController", DbType:="Int")> _
    Public Property MaxMetrajSallonController() As System.Nullable(Of Integer)
        Get
            Return Me._MaxMetrajSallonController
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MaxMetrajSallonController.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MaxMetrajSallonController = value
                Me.SendPropertyChanged("MaxMetrajSallonController")
            End If
        End Set
    End Property

    <Column(Storage:="_MaxHeightSallonController", DbType:="Int")> _
    Public Property MaxHeightSallonController() As System.Nullable(Of Integer)
        Get
            Return Me._MaxHeightSallonController
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MaxHeightSallonController.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MaxHeightSallonController = value
                Me.SendPropertyChanged("MaxHeightSallonController")
            End If
        End Set
    End Property

    <Column(Storage:="_MaxWeightSallonController", DbType:="Int")> _
    Public Property MaxWeightSallonController() As System.Nullable(Of Integer)
        Get
            Return Me._MaxWeightSallonController
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MaxWeightSallonController.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MaxWeightSallonController = value
                Me.SendPropertyChanged("MaxWeightSallonController")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The remaining guarded keys (MW_LiceCompanyType, MW_ParamP, MW_PlanLicType) follow the same
    ''' pattern. An edit throws ForeignKeyReferenceAlreadyHasValueException once the paired
    ''' reference is loaded or assigned.
    ''' </summary>
    <Column(Storage:="_MW_LiceCompanyType", DbType:="SmallInt")> _
    Public Property MW_LiceCompanyType() As System.Nullable(Of Short)
        Get
            Return Me._MW_LiceCompanyType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_LiceCompanyType.Equals(value) = False) Then
                If Me._MW_LiceCompanyType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_LiceCompanyType = value
                Me.SendPropertyChanged("MW_LiceCompanyType")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_ParamP", DbType:="SmallInt")> _
    Public Property MW_ParamP() As System.Nullable(Of Short)
        Get
            Return Me._MW_ParamP
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ParamP.Equals(value) = False) Then
                If Me._MW_ParamP1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_ParamP = value
                Me.SendPropertyChanged("MW_ParamP")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_PlanLicType", DbType:="SmallInt")> _
    Public Property MW_PlanLicType() As System.Nullable(Of Short)
        Get
            Return Me._MW_PlanLicType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_PlanLicType.Equals(value) = False) Then
                If Me._MW_PlanLicType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_PlanLicType = value
                Me.SendPropertyChanged("MW_PlanLicType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' DateNewPlanLicType and DateNotNewPlanLicType are NChar(10) text like the other dates. No
    ''' logic here ties them to the value of MW_PlanLicType.
    ''' </summary>
    <Column(Storage:="_DateNewPlanLicType", DbType:="NChar(10)")> _
    Public Property DateNewPlanLicType() As String
        Get
            Return Me._DateNewPlanLicType
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DateNewPlanLicType, value) = False) Then
                Me.SendPropertyChanging()
                Me._DateNewPlanLicType = value
                Me.SendPropertyChanged("DateNewPlanLicType")
            End If
        End Set
    End Property

    <Column(Storage:="_DateNotNewPlanLicType", DbType:="NChar(10)")> _
    Public Property DateNotNewPlanLicType() As String
        Get
            Return Me._DateNotNewPlanLicType
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DateNotNewPlanLicType, value) = False) Then
                Me.SendPropertyChanging()
                Me._DateNotNewPlanLicType = value
                Me.SendPropertyChanged("DateNotNewPlanLicType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey ID and OtherKey MemberCoreLicense mean a MemberCoreRegion belongs here when its
    ''' MemberCoreLicense column equals this license's ID. For a new license, the ID is known only
    ''' after insert.
    ''' </summary>
    <Association(Name:="MemberCoreLicense_MemberCoreRegion", Storage:="_MemberCoreRegions", ThisKey:="ID", OtherKey:="MemberCoreLicense")> _
    Public Property MemberCoreRegions() As EntitySet(Of MemberCoreRegion)
        Get
            Return Me._MemberCoreRegions
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreRegion))
            ' Assign replaces the set's contents with the items in value rather than swapping the
            ' collection object. Removed items go through detach_MemberCoreRegions and added ones
            ' through attach_MemberCoreRegions.
            Me._MemberCoreRegions.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Same one-to-many shape as MemberCoreRegions. History children are matched on their
    ''' MemberCoreLicense column.
    ''' </summary>
    <Association(Name:="MemberCoreLicense_MemberCoreSpecializationHistory", Storage:="_MemberCoreSpecializationHistories", ThisKey:="ID", OtherKey:="MemberCoreLicense")> _
    Public Property MemberCoreSpecializationHistories() As EntitySet(Of MemberCoreSpecializationHistory)
        Get
            Return Me._MemberCoreSpecializationHistories
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreSpecializationHistory))
            Me._MemberCoreSpecializationHistories.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The third child set, joined on the same ID-to-MemberCoreLicense key pair as the other two.
    ''' </summary>
    <Association(Name:="MemberCoreLicense_MemberCoreSpecialization", Storage:="_MemberCoreSpecializations", ThisKey:="ID", OtherKey:="MemberCoreLicense")> _
    Public Property MemberCoreSpecializations() As EntitySet(Of MemberCoreSpecialization)
        Get
            Return Me._MemberCoreSpecializations
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreSpecialization))
            Me._MemberCoreSpecializations.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as holding the key, BI_LicenseType, that points at the parent's
    ''' ID. This setter is the only path that updates both the key and the parent's
    ''' MemberCoreLicenses collection.
    ''' </summary>
    <Association(Name:="BI_LicenseType_MemberCoreLicense", Storage:="_BI_LicenseType1", ThisKey:="BI_LicenseType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_LicenseType1() As BI_LicenseType
        Get
            Return Me._BI_LicenseType1.Entity
        End Get
        Set(ByVal value As BI_LicenseType)
            ' The old parent is captured before any change so it can be detached from afterwards.
            Dim previousValue As BI_LicenseType = Me._BI_LicenseType1.Entity
            ' The OrElse branch lets the body run even when the value is unchanged, if nothing was
            ' loaded or assigned yet. For example, assigning Nothing to a fresh object still marks
            ' the reference as assigned and sets the key to Nothing, which then locks
            ' BI_LicenseType.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_LicenseType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before removal from the old parent's collection. If
                ' that removal re-enters this setter, it sees no previous parent and does not
                ' repeat the removal.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_LicenseType1.Entity = Nothing
                    previousValue.MemberCoreLicenses.Remove(Me)
                End If
                ' The new parent is stored before it is added to that parent's collection, so a
                ' re-entrant call from Add finds the values already equal and skips the body.
                Me._BI_LicenseType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenses.Add(Me)
                    ' Copying the parent's ID keeps the raw key consistent with the reference. The
                    ' later SubmitChanges writes this key, not the object.
                    Me._BI_LicenseType = value.ID
                Else
                    ' Clearing the parent also nulls the key, so the column is saved as NULL.
                    Me._BI_LicenseType = Nothing
                End If
                Me.SendPropertyChanged("BI_LicenseType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses the BI_Province key and the parent's MemberCoreLicenses collection. Mixing this up with
    ''' BI_Province2 would store the province in the wrong column.
    ''' </summary>
    <Association(Name:="BI_Province_MemberCoreLicense", Storage:="_BI_Province1", ThisKey:="BI_Province", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_Province1() As BI_Province
        Get
            Return Me._BI_Province1.Entity
        End Get
        Set(ByVal value As BI_Province)
            Dim previousValue As BI_Province = Me._BI_Province1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_Province1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Province1.Entity = Nothing
                    previousValue.MemberCoreLicenses.Remove(Me)
                End If
                Me._BI_Province1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenses.Add(Me)
                    Me._BI_Province = value.ID
                Else
                    Me._BI_Province = Nothing
                End If
                Me.SendPropertyChanged("BI_Province1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The second province link writes BI_ProvinceActivity and uses the parent's
    ''' MemberCoreLicenses1 collection. The association name ends in 1 to tell it apart from
    ''' BI_Province_MemberCoreLicense.
    ''' </summary>
    <Association(Name:="BI_Province_MemberCoreLicense1", Storage:="_BI_Province2", ThisKey:="BI_ProvinceActivity", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_Province2() As BI_Province
        Get
            Return Me._BI_Province2.Entity
        End Get
        Set(ByVal value As BI_Province)
            Dim previousValue As BI_Province = Me._BI_Province2.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_Province2.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Province2.Entity = Nothing
                    ' Removal and addition here target MemberCoreLicenses1, so the two province
                    ' links stay in separate collections on the parent.
                    previousValue.MemberCoreLicenses1.Remove(Me)
                End If
                Me._BI_Province2.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenses1.Add(Me)
                    Me._BI_ProvinceActivity = value.ID
                Else
                    Me._BI_ProvinceActivity = Nothing
                End If
                Me.SendPropertyChanged("BI_Province2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links to the history row through MemberCoreLicenseHistory. Setting a history object copies
    ''' its ID into that nullable key, and Nothing clears it.
    ''' </summary>
    <Association(Name:="MemberCoreLicenseHistory_MemberCoreLicense", Storage:="_MemberCoreLicenseHistory1", ThisKey:="MemberCoreLicenseHistory", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreLicenseHistory1() As MemberCoreLicenseHistory
        Get
            Return Me._MemberCoreLicenseHistory1.Entity
        End Get
        Set(ByVal value As MemberCoreLicenseHistory)
            Dim previousValue As MemberCoreLicenseHistory = Me._MemberCoreLicenseHistory1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCoreLicenseHistory1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreLicenseHistory1.Entity = Nothing
                    previousValue.MemberCoreLicenses.Remove(Me)
                End If
                Me._MemberCoreLicenseHistory1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenses.Add(Me)
                    Me._MemberCoreLicenseHistory = value.ID
                Else
                    Me._MemberCoreLicenseHistory = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreLicenseHistory1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same synchronisation as BI_LicenseType1, with a Short key copied from the MW_LiceCompanyType
    ''' parent's ID.
    ''' </summary>
    <Association(Name:="MW_LiceCompanyType_MemberCoreLicense", Storage:="_MW_LiceCompanyType1", ThisKey:="MW_LiceCompanyType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_LiceCompanyType1() As MW_LiceCompanyType
        Get
            Return Me._MW_LiceCompanyType1.Entity
        End Get
        Set(ByVal value As MW_LiceCompanyType)
            Dim previousValue As MW_LiceCompanyType = Me._MW_LiceCompanyType1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_LiceCompanyType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_LiceCompanyType1.Entity = Nothing
                    previousValue.MemberCoreLicenses.Remove(Me)
                End If
                Me._MW_LiceCompanyType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenses.Add(Me)
                    Me._MW_LiceCompanyType = value.ID
                Else
                    Me._MW_LiceCompanyType = Nothing
                End If
                Me.SendPropertyChanged("MW_LiceCompanyType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keeps the MW_ParamP key and the parent's MemberCoreLicenses collection in step with the
    ''' referenced MW_ParamP object.
    ''' </summary>
    <Association(Name:="MW_ParamP_MemberCoreLicense", Storage:="_MW_ParamP1", ThisKey:="MW_ParamP", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_ParamP1() As MW_ParamP
        Get
            Return Me._MW_ParamP1.Entity
        End Get
        Set(ByVal value As MW_ParamP)
            Dim previousValue As MW_ParamP = Me._MW_ParamP1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_ParamP1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ParamP1.Entity = Nothing
                    previousValue.MemberCoreLicenses.Remove(Me)
                End If
                Me._MW_ParamP1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenses.Add(Me)
                    Me._MW_ParamP = value.ID
                Else
                    Me._MW_ParamP = Nothing
                End If
                Me.SendPropertyChanged("MW_ParamP1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keeps the MW_PlanLicType key aligned with the referenced object, following the same order of
    ''' detach, assign, attach and key copy.
    ''' </summary>
    <Association(Name:="MW_PlanLicType_MemberCoreLicense", Storage:="_MW_PlanLicType1", ThisKey:="MW_PlanLicType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_PlanLicType1() As MW_PlanLicType
        Get
            Return Me._MW_PlanLicType1.Entity
        End Get
        Set(ByVal value As MW_PlanLicType)
            Dim previousValue As MW_PlanLicType = Me._MW_PlanLicType1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_PlanLicType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_PlanLicType1.Entity = Nothing
                    previousValue.MemberCoreLicenses.Remove(Me)
                End If
                Me._MW_PlanLicType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenses.Add(Me)
                    Me._MW_PlanLicType = value.ID
                Else
                    Me._MW_PlanLicType = Nothing
                End If
                Me.SendPropertyChanged("MW_PlanLicType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The owning MemberCore reference. Assigning an object moves this license into that object's
    ''' MemberCoreLicenses and copies its Decimal ID into MemberCore.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreLicense", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreLicenses.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenses.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' _MemberCore is a non-nullable Decimal, so assigning Nothing in Visual Basic
                    ' stores 0 rather than a missing value.
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before a mapped value changes. The argument carries the shared args with an empty
    ''' property name.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a change, carrying the name of the property or reference that changed.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter and child callback in this class calls this before mutating. It is Overridable,
    ''' so a subclass can intercept the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Reading PropertyChangingEvent, the hidden backing field of the event, skips the
            ' raise when no handler is attached.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called only after the field has been written, so handlers read the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object is built per call because each one names a different property.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when a region is added to MemberCoreRegions. It raises PropertyChanging on this license
    ''' so the change tracker sees the parent as touched, then points the child at this license.
    ''' </summary>
    Private Sub attach_MemberCoreRegions(ByVal entity As MemberCoreRegion)
        Me.SendPropertyChanging()
        ' Setting the child's reference lets that child's own setter update its foreign-key column
        ' to match this license.
        entity.MemberCoreLicense1 = Me
    End Sub


    ''' <summary>
    ''' Runs when a region leaves the set, including during Assign. It clears the child's link to
    ''' this license.
    ''' </summary>
    Private Sub detach_MemberCoreRegions(ByVal entity As MemberCoreRegion)
        Me.SendPropertyChanging()
        entity.MemberCoreLicense1 = Nothing
    End Sub


    ''' <summary>
    ''' Same pattern for history children added to MemberCoreSpecializationHistories.
    ''' </summary>
    Private Sub attach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
        Me.SendPropertyChanging()
        entity.MemberCoreLicense1 = Me
    End Sub


    ''' <summary>
    ''' Clears the history child's link when it is removed from the set.
    ''' </summary>
    Private Sub detach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
        Me.SendPropertyChanging()
        entity.MemberCoreLicense1 = Nothing
    End Sub


    ''' <summary>
    ''' Attaches a specialization child by pointing its MemberCoreLicense1 at this object.
    ''' </summary>
    Private Sub attach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
        Me.SendPropertyChanging()
        entity.MemberCoreLicense1 = Me
    End Sub


    ''' <summary>
    ''' Detaches a specialization child. Only PropertyChanging is raised here and in the other
    ''' callbacks; no PropertyChanged follows.
    ''' </summary>
    Private Sub detach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
        Me.SendPropertyChanging()
        entity.MemberCoreLicense1 = Nothing
    End Sub


End Class
