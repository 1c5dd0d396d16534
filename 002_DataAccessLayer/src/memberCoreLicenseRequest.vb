' Maps one row of the dbo.MemberCoreLicenseRequest table to an object that LINQ to SQL can load,
' track and save. Each column property keeps its value in a private field. Its setter acts only
' when the new value differs, and then runs in this order: the OnXChanging hook, PropertyChanging,
' the write, PropertyChanged, and finally the OnXChanged hook. Four key columns are paired with
' EntityRef fields, and the reference setters keep the key, the reference and the other side's
' collection in step. While a reference is loaded or assigned, its key setter refuses to change.
' The child collection of MemberCoreSpecializationRequest relies on attach and detach callbacks to
' point each child back at this object.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreLicenseRequest")> _
Partial Public Class MemberCoreLicenseRequest
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance, reused by every object for every PropertyChanging raise so that no new
    ''' arguments are allocated per set. Because its property name is empty, a PropertyChanging
    ''' listener cannot tell which property is about to change; PropertyChanged does carry the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field for the identity primary key. On a new object it stays 0 until the row is
    ''' inserted, and then AutoSync.OnInsert copies the database value back into it.
    ''' </summary>
    Private _ID As Decimal

    Private _Description As String

    ''' <summary>
    ''' Key value of the parent MemberCore row. The column is NOT NULL, so the field is a plain
    ''' Decimal rather than a Nullable. It is kept in step with _MemberCore1 by the MemberCore1
    ''' setter.
    ''' </summary>
    Private _MemberCore As Decimal

    ''' <summary>
    ''' The date-like columns in this class are held as strings, not DateTime. The mapped type
    ''' NChar(10) is fixed width, so a shorter value is stored padded with trailing spaces to ten
    ''' characters.
    ''' </summary>
    Private _IssuingDate As String

    Private _ConfirmDate As String

    Private _ExpireDate As String

    ''' <summary>
    ''' Nullable key into the BI_LicenseType row held by _BI_LicenseType1. Nothing means no row is
    ''' linked.
    ''' </summary>
    Private _BI_LicenseType As Global.System.Nullable(Of Integer)

    Private _LicenseNO As String

    Private _TaskCountLicense As Global.System.Nullable(Of Decimal)

    ''' <summary>
    ''' Nullable key for the BI_Province1 association, which is one of two links from this class to
    ''' BI_Province.
    ''' </summary>
    Private _BI_Province As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Second key to a BI_Province row, paired with _BI_Province2 rather than _BI_Province1. That
    ''' association registers this object in the province's MemberCoreLicenseRequests1 list, keeping
    ''' the two roles apart.
    ''' </summary>
    Private _BI_ProvinceActivity As Global.System.Nullable(Of Integer)

    Private _PercentCapacity As Global.System.Nullable(Of Decimal)

    Private _Modifier As Global.System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Global.System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _EconemicNo As String

    Private _ExtraLicenseNO As String

    Private _ExtraIssuingDate As String

    Private _ExtraConfirmDate As String

    Private _ExtraExpireDate As String

    Private _MaxMetrajController As Global.System.Nullable(Of Integer)

    Private _FromFloorController As Global.System.Nullable(Of Integer)

    Private _EndFloorController As Global.System.Nullable(Of Integer)

    Private _MaxMetrajSallonController As Global.System.Nullable(Of Integer)

    Private _MaxHeightSallonController As Global.System.Nullable(Of Integer)

    Private _MaxWeightSallonController As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Nullable Decimal(36,0) column with no association declared in this class. Its setter
    ''' therefore has no reference guard and never touches any related object.
    ''' </summary>
    Private _MemberCoreLicense As Global.System.Nullable(Of Decimal)

    ''' <summary>
    ''' Sync values are plain NVarChar(250) strings. Unlike the NChar(10) date fields, they are
    ''' variable width and are not padded.
    ''' </summary>
    Private _SyncDateTime As String

    Private _SyncUserName As String

    Private _InsertInfo As String

    ''' <summary>
    ''' Children whose MemberCoreLicenseRequest column holds this row's ID. The set is created once
    ''' in the constructor, and the property setter only refills it, so the attach and detach
    ''' callbacks stay in force for the object's lifetime.
    ''' </summary>
    Private _MemberCoreSpecializationRequests As EntitySet(Of MemberCoreSpecializationRequest)

    ''' <summary>
    ''' Holder for the BI_LicenseType row named by _BI_LicenseType. Its HasLoadedOrAssignedValue
    ''' flag decides whether the BI_LicenseType key setter may run.
    ''' </summary>
    Private _BI_LicenseType1 As EntityRef(Of BI_LicenseType)

    Private _BI_Province1 As EntityRef(Of BI_Province)

    ''' <summary>
    ''' Second BI_Province holder, bound through the BI_ProvinceActivity key rather than the
    ''' BI_Province key.
    ''' </summary>
    Private _BI_Province2 As EntityRef(Of BI_Province)

    ''' <summary>
    ''' Holder for the parent MemberCore row. Once it has a value, the MemberCore key setter throws
    ''' on any change.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(value As Decimal)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnDescriptionChanging(value As String)
    End Sub
    Partial Private Sub OnDescriptionChanged()
    End Sub
    Partial Private Sub OnMemberCoreChanging(value As Decimal)
    End Sub
    Partial Private Sub OnMemberCoreChanged()
    End Sub
    Partial Private Sub OnIssuingDateChanging(value As String)
    End Sub
    Partial Private Sub OnIssuingDateChanged()
    End Sub
    Partial Private Sub OnConfirmDateChanging(value As String)
    End Sub
    Partial Private Sub OnConfirmDateChanged()
    End Sub
    Partial Private Sub OnExpireDateChanging(value As String)
    End Sub
    Partial Private Sub OnExpireDateChanged()
    End Sub
    Partial Private Sub OnBI_LicenseTypeChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnBI_LicenseTypeChanged()
    End Sub
    Partial Private Sub OnLicenseNOChanging(value As String)
    End Sub
    Partial Private Sub OnLicenseNOChanged()
    End Sub
    Partial Private Sub OnTaskCountLicenseChanging(value As Global.System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnTaskCountLicenseChanged()
    End Sub
    Partial Private Sub OnBI_ProvinceChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnBI_ProvinceChanged()
    End Sub
    Partial Private Sub OnBI_ProvinceActivityChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnBI_ProvinceActivityChanged()
    End Sub
    Partial Private Sub OnPercentCapacityChanging(value As Global.System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnPercentCapacityChanged()
    End Sub
    Partial Private Sub OnModifierChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnModifierChanged()
    End Sub
    Partial Private Sub OnModifiedDateChanging(value As String)
    End Sub
    Partial Private Sub OnModifiedDateChanged()
    End Sub
    Partial Private Sub OnCreatorChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnCreatorChanged()
    End Sub
    Partial Private Sub OnCreatedDateChanging(value As String)
    End Sub
    Partial Private Sub OnCreatedDateChanged()
    End Sub
    Partial Private Sub OnEconemicNoChanging(value As String)
    End Sub
    Partial Private Sub OnEconemicNoChanged()
    End Sub
    Partial Private Sub OnExtraLicenseNOChanging(value As String)
    End Sub
    Partial Private Sub OnExtraLicenseNOChanged()
    End Sub
    Partial Private Sub OnExtraIssuingDateChanging(value As String)
    End Sub
    Partial Private Sub OnExtraIssuingDateChanged()
    End Sub
    Partial Private Sub OnExtraConfirmDateChanging(value As String)
    End Sub
    Partial Private Sub OnExtraConfirmDateChanged()
    End Sub
    Partial Private Sub OnExtraExpireDateChanging(value As String)
    End Sub
    Partial Private Sub OnExtraExpireDateChanged()
    End Sub
    Partial Private Sub OnMaxMetrajControllerChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnMaxMetrajControllerChanged()
    End Sub
    Partial Private Sub OnFromFloorControllerChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnFromFloorControllerChanged()
    End Sub
    Partial Private Sub OnEndFloorControllerChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnEndFloorControllerChanged()
    End Sub
    Partial Private Sub OnMaxMetrajSallonControllerChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnMaxMetrajSallonControllerChanged()
    End Sub
    Partial Private Sub OnMaxHeightSallonControllerChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnMaxHeightSallonControllerChanged()
    End Sub
    Partial Private Sub OnMaxWeightSallonControllerChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnMaxWeightSallonControllerChanged()
    End Sub
    Partial Private Sub OnMemberCoreLicenseChanging(value As Global.System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnMemberCoreLicenseChanged()
    End Sub
    Partial Private Sub OnSyncDateTimeChanging(value As String)
    End Sub
    Partial Private Sub OnSyncDateTimeChanged()
    End Sub
    Partial Private Sub OnSyncUserNameChanging(value As String)
    End Sub
    Partial Private Sub OnSyncUserNameChanged()
    End Sub
    Partial Private Sub OnInsertInfoChanging(value As String)
    End Sub
    Partial Private Sub OnInsertInfoChanged()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        ' Hands the EntitySet this object's attach and detach methods. Adding a child to this
        ' collection then sets the child's back-reference to this object, and removing a child
        ' clears it.
        Me._MemberCoreSpecializationRequests = New EntitySet(Of MemberCoreSpecializationRequest)(AddressOf Me.attach_MemberCoreSpecializationRequests, AddressOf Me.detach_MemberCoreSpecializationRequests)
        ' Assigning Nothing to an EntityRef structure resets it to its default state, with no
        ' loaded or assigned value. That leaves the matching key setter free to change until a
        ' reference is set.
        Me._BI_LicenseType1 = Nothing
        Me._BI_Province1 = Nothing
        Me._BI_Province2 = Nothing
        Me._MemberCore1 = Nothing
        ' OnCreated runs last so that any hook implementation finds the collection and every
        ' reference already initialised.
        Me.OnCreated()
    End Sub

    ''' <summary>
    ''' The database generates this identity value (IsDbGenerated). AutoSync.OnInsert reads it back
    ''' after an insert, so a value set here before saving is not what ends up stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            ' Comparing and negating means an assignment of the current value raises no events and
            ' does not mark the object as changed.
            If ((Me._ID = value) _
                        = False) Then
                ' The hook runs before anything else. If it throws, no event has fired and the
                ' field still holds its old value.
                Me.OnIDChanging(value)
                ' PropertyChanging is raised before the write so that a listening change tracker
                ' can record the object's state while it still holds the old value.
                Me.SendPropertyChanging()
                ' The field is written directly. The property setter is not called again, which
                ' would only repeat the events.
                Me._ID = value
                ' PropertyChanged is raised after the write, so listeners reading the property see
                ' the new value.
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged()
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(500)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side. Nothing against Nothing
            ' counts as equal and raises nothing, but Nothing against "" counts as a change, so
            ' clearing a null description to an empty string still fires events.
            If (String.Equals(Me._Description, value) = False) Then
                Me.OnDescriptionChanging(value)
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
                Me.OnDescriptionChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Scalar key of the parent MemberCore row. To re-parent a loaded row, set MemberCore1 instead,
    ''' which updates this value itself.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")> _
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set(value As Decimal)
            If ((Me._MemberCore = value) _
                        = False) Then
                ' Once MemberCore1 has been loaded or assigned, the raw key is locked. For
                ' example, after MemberCore1 is set to a row whose ID is 5, setting MemberCore to
                ' 7 throws ForeignKeyReferenceAlreadyHasValueException, while setting it to 5 does
                ' nothing because the equality test comes first.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnMemberCoreChanging(value)
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
                Me.OnMemberCoreChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) column. A value read back is padded to ten characters, so a comparison with an
    ''' unpadded string will see a difference.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IssuingDate", DbType:="NChar(10)")> _
    Public Property IssuingDate() As String
        Get
            Return Me._IssuingDate
        End Get
        Set(value As String)
            ' Same null-aware comparison as the other string setters. Assigning a padded and an
            ' unpadded form of the same text counts as a change.
            If (String.Equals(Me._IssuingDate, value) = False) Then
                Me.OnIssuingDateChanging(value)
                Me.SendPropertyChanging()
                Me._IssuingDate = value
                Me.SendPropertyChanged("IssuingDate")
                Me.OnIssuingDateChanged()
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDate", DbType:="NChar(10)")> _
    Public Property ConfirmDate() As String
        Get
            Return Me._ConfirmDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ConfirmDate, value) = False) Then
                Me.OnConfirmDateChanging(value)
                Me.SendPropertyChanging()
                Me._ConfirmDate = value
                Me.SendPropertyChanged("ConfirmDate")
                Me.OnConfirmDateChanged()
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpireDate", DbType:="NChar(10)")> _
    Public Property ExpireDate() As String
        Get
            Return Me._ExpireDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ExpireDate, value) = False) Then
                Me.OnExpireDateChanging(value)
                Me.SendPropertyChanging()
                Me._ExpireDate = value
                Me.SendPropertyChanged("ExpireDate")
                Me.OnExpireDateChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key column of the BI_LicenseType1 association. It can be set directly only while that
    ''' reference is neither loaded nor assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_LicenseType", DbType:="Int")> _
    Public Property BI_LicenseType() As Global.System.Nullable(Of Integer)
        Get
            Return Me._BI_LicenseType
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ' Nullable Equals treats Nothing and Nothing as equal, and Nothing and 0 as different.
            ' Moving from Nothing to 0 therefore runs the full change sequence.
            If (Me._BI_LicenseType.Equals(value) = False) Then
                ' Before any hook or event, this refuses a key change while the BI_LicenseType1
                ' reference holds a loaded or assigned value. The object is left untouched when it
                ' throws.
                If Me._BI_LicenseType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnBI_LicenseTypeChanging(value)
                Me.SendPropertyChanging()
                Me._BI_LicenseType = value
                Me.SendPropertyChanged("BI_LicenseType")
                Me.OnBI_LicenseTypeChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Free-text column limited to 250 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LicenseNO", DbType:="NVarChar(250)")> _
    Public Property LicenseNO() As String
        Get
            Return Me._LicenseNO
        End Get
        Set(value As String)
            If (String.Equals(Me._LicenseNO, value) = False) Then
                Me.OnLicenseNOChanging(value)
                Me.SendPropertyChanging()
                Me._LicenseNO = value
                Me.SendPropertyChanged("LicenseNO")
                Me.OnLicenseNOChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,2) column held as a Nullable Decimal, so Nothing stands for a database NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaskCountLicense", DbType:="Decimal(18,2)")> _
    Public Property TaskCountLicense() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._TaskCountLicense
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            ' Decimal equality compares numeric value, not scale. Replacing 1.0 with 1.00
            ' therefore counts as no change and raises no events.
            If (Me._TaskCountLicense.Equals(value) = False) Then
                Me.OnTaskCountLicenseChanging(value)
                Me.SendPropertyChanging()
                Me._TaskCountLicense = value
                Me.SendPropertyChanged("TaskCountLicense")
                Me.OnTaskCountLicenseChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key of the BI_Province1 association. The guard below checks _BI_Province1, not
    ''' _BI_Province2.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_Province", DbType:="Int")> _
    Public Property BI_Province() As Global.System.Nullable(Of Integer)
        Get
            Return Me._BI_Province
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._BI_Province.Equals(value) = False) Then
                ' Locked while _BI_Province1 has a loaded or assigned value. Change BI_Province1
                ' instead to move this key.
                If Me._BI_Province1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnBI_ProvinceChanging(value)
                Me.SendPropertyChanging()
                Me._BI_Province = value
                Me.SendPropertyChanged("BI_Province")
                Me.OnBI_ProvinceChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key of the second province association, BI_Province2. Its guard checks _BI_Province2.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProvinceActivity", DbType:="Int")> _
    Public Property BI_ProvinceActivity() As Global.System.Nullable(Of Integer)
        Get
            Return Me._BI_ProvinceActivity
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._BI_ProvinceActivity.Equals(value) = False) Then
                ' The guard is tied to _BI_Province2, so the BI_Province1 reference does not block
                ' a change to this key.
                If Me._BI_Province2.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnBI_ProvinceActivityChanging(value)
                Me.SendPropertyChanging()
                Me._BI_ProvinceActivity = value
                Me.SendPropertyChanged("BI_ProvinceActivity")
                Me.OnBI_ProvinceActivityChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(10,2) column with no association; only the equality check applies before the change
    ''' sequence.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentCapacity", DbType:="Decimal(10,2)")> _
    Public Property PercentCapacity() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._PercentCapacity
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._PercentCapacity.Equals(value) = False) Then
                Me.OnPercentCapacityChanging(value)
                Me.SendPropertyChanging()
                Me._PercentCapacity = value
                Me.SendPropertyChanged("PercentCapacity")
                Me.OnPercentCapacityChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain nullable Int column with no association, so no reference guard runs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.OnModifierChanging(value)
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
                Me.OnModifierChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same fixed-width NChar(10) storage as the other date strings.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.OnModifiedDateChanging(value)
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
                Me.OnModifiedDateChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column with no association. Setting it never touches any related object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.OnCreatorChanging(value)
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
                Me.OnCreatorChanged()
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.OnCreatedDateChanging(value)
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
                Me.OnCreatedDateChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(250) text column. Its setter follows the same compare-then-notify order as the
    ''' other strings.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EconemicNo", DbType:="NVarChar(250)")> _
    Public Property EconemicNo() As String
        Get
            Return Me._EconemicNo
        End Get
        Set(value As String)
            If (String.Equals(Me._EconemicNo, value) = False) Then
                Me.OnEconemicNoChanging(value)
                Me.SendPropertyChanging()
                Me._EconemicNo = value
                Me.SendPropertyChanged("EconemicNo")
                Me.OnEconemicNoChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Extra group has its own license number and date fields with the same types and setter
    ''' order as the main group, but none of the setters in this class compare or sync the two
    ''' groups.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraLicenseNO", DbType:="NVarChar(250)")> _
    Public Property ExtraLicenseNO() As String
        Get
            Return Me._ExtraLicenseNO
        End Get
        Set(value As String)
            If (String.Equals(Me._ExtraLicenseNO, value) = False) Then
                Me.OnExtraLicenseNOChanging(value)
                Me.SendPropertyChanging()
                Me._ExtraLicenseNO = value
                Me.SendPropertyChanged("ExtraLicenseNO")
                Me.OnExtraLicenseNOChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fixed-width NChar(10) string column, like IssuingDate.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraIssuingDate", DbType:="NChar(10)")> _
    Public Property ExtraIssuingDate() As String
        Get
            Return Me._ExtraIssuingDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ExtraIssuingDate, value) = False) Then
                Me.OnExtraIssuingDateChanging(value)
                Me.SendPropertyChanging()
                Me._ExtraIssuingDate = value
                Me.SendPropertyChanged("ExtraIssuingDate")
                Me.OnExtraIssuingDateChanged()
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraConfirmDate", DbType:="NChar(10)")> _
    Public Property ExtraConfirmDate() As String
        Get
            Return Me._ExtraConfirmDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ExtraConfirmDate, value) = False) Then
                Me.OnExtraConfirmDateChanging(value)
                Me.SendPropertyChanging()
                Me._ExtraConfirmDate = value
                Me.SendPropertyChanged("ExtraConfirmDate")
                Me.OnExtraConfirmDateChanged()
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraExpireDate", DbType:="NChar(10)")> _
    Public Property ExtraExpireDate() As String
        Get
            Return Me._ExtraExpireDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ExtraExpireDate, value) = False) Then
                Me.OnExtraExpireDateChanging(value)
                Me.SendPropertyChanging()
                Me._ExtraExpireDate = value
                Me.SendPropertyChanged("ExtraExpireDate")
                Me.OnExtraExpireDateChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Controller columns are nullable Ints with no association and no range check here; any
    ''' Integer value, negative ones included, is accepted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxMetrajController", DbType:="Int")> _
    Public Property MaxMetrajController() As Global.System.Nullable(Of Integer)
        Get
            Return Me._MaxMetrajController
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._MaxMetrajController.Equals(value) = False) Then
                Me.OnMaxMetrajControllerChanging(value)
                Me.SendPropertyChanging()
                Me._MaxMetrajController = value
                Me.SendPropertyChanged("MaxMetrajController")
                Me.OnMaxMetrajControllerChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' No check in this class relates FromFloorController to EndFloorController, so a start greater
    ''' than the end is stored as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromFloorController", DbType:="Int")> _
    Public Property FromFloorController() As Global.System.Nullable(Of Integer)
        Get
            Return Me._FromFloorController
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._FromFloorController.Equals(value) = False) Then
                Me.OnFromFloorControllerChanging(value)
                Me.SendPropertyChanging()
                Me._FromFloorController = value
                Me.SendPropertyChanged("FromFloorController")
                Me.OnFromFloorControllerChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int with the standard compare-then-notify setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndFloorController", DbType:="Int")> _
    Public Property EndFloorController() As Global.System.Nullable(Of Integer)
        Get
            Return Me._EndFloorController
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._EndFloorController.Equals(value) = False) Then
                Me.OnEndFloorControllerChanging(value)
                Me.SendPropertyChanging()
                Me._EndFloorController = value
                Me.SendPropertyChanged("EndFloorController")
                Me.OnEndFloorControllerChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column with no association or guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxMetrajSallonController", DbType:="Int")> _
    Public Property MaxMetrajSallonController() As Global.System.Nullable(Of Integer)
        Get
            Return Me._MaxMetrajSallonController
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._MaxMetrajSallonController.Equals(value) = False) Then
                Me.OnMaxMetrajSallonControllerChanging(value)
                Me.SendPropertyChanging()
                Me._MaxMetrajSallonController = value
                Me.SendPropertyChanged("MaxMetrajSallonController")
                Me.OnMaxMetrajSallonControllerChanged()
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxHeightSallonController", DbType:="Int")> _
    Public Property MaxHeightSallonController() As Global.System.Nullable(Of Integer)
        Get
            Return Me._MaxHeightSallonController
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._MaxHeightSallonController.Equals(value) = False) Then
                Me.OnMaxHeightSallonControllerChanging(value)
                Me.SendPropertyChanging()
                Me._MaxHeightSallonController = value
                Me.SendPropertyChanged("MaxHeightSallonController")
                Me.OnMaxHeightSallonControllerChanged()
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxWeightSallonController", DbType:="Int")> _
    Public Property MaxWeightSallonController() As Global.System.Nullable(Of Integer)
        Get
            Return Me._MaxWeightSallonController
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._MaxWeightSallonController.Equals(value) = False) Then
                Me.OnMaxWeightSallonControllerChanging(value)
                Me.SendPropertyChanging()
                Me._MaxWeightSallonController = value
                Me.SendPropertyChanged("MaxWeightSallonController")
                Me.OnMaxWeightSallonControllerChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Decimal(36,0) column. Although it is key-sized like ID and MemberCore, no
    ''' association is mapped on it in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreLicense", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreLicense() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreLicense
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            ' Nullable Equals: a change between Nothing and a value, or between two different
            ' values, runs the hooks and events.
            If (Me._MemberCoreLicense.Equals(value) = False) Then
                Me.OnMemberCoreLicenseChanging(value)
                Me.SendPropertyChanging()
                Me._MemberCoreLicense = value
                Me.SendPropertyChanged("MemberCoreLicense")
                Me.OnMemberCoreLicenseChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Held as free text in NVarChar(250), not as a date type, so no format is enforced here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SyncDateTime", DbType:="NVarChar(250)")> _
    Public Property SyncDateTime() As String
        Get
            Return Me._SyncDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._SyncDateTime, value) = False) Then
                Me.OnSyncDateTimeChanging(value)
                Me.SendPropertyChanging()
                Me._SyncDateTime = value
                Me.SendPropertyChanged("SyncDateTime")
                Me.OnSyncDateTimeChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(250) text column with the standard setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SyncUserName", DbType:="NVarChar(250)")> _
    Public Property SyncUserName() As String
        Get
            Return Me._SyncUserName
        End Get
        Set(value As String)
            If (String.Equals(Me._SyncUserName, value) = False) Then
                Me.OnSyncUserNameChanging(value)
                Me.SendPropertyChanging()
                Me._SyncUserName = value
                Me.SendPropertyChanged("SyncUserName")
                Me.OnSyncUserNameChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(250) text column; the setter runs its hooks and events only when the text differs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InsertInfo", DbType:="NVarChar(250)")> _
    Public Property InsertInfo() As String
        Get
            Return Me._InsertInfo
        End Get
        Set(value As String)
            If (String.Equals(Me._InsertInfo, value) = False) Then
                Me.OnInsertInfoChanging(value)
                Me.SendPropertyChanging()
                Me._InsertInfo = value
                Me.SendPropertyChanged("InsertInfo")
                Me.OnInsertInfoChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' One-to-many link. ThisKey ID is matched against the child's MemberCoreLicenseRequest column.
    ''' The collection is not a foreign key on this side, so it imposes no guard on ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreLicenseRequest_MemberCoreSpecializationRequest", Storage:="_MemberCoreSpecializationRequests", ThisKey:="ID", OtherKey:="MemberCoreLicenseRequest")> _
    Public Property MemberCoreSpecializationRequests() As EntitySet(Of MemberCoreSpecializationRequest)
        Get
            Return Me._MemberCoreSpecializationRequests
        End Get
        Set(value As EntitySet(Of MemberCoreSpecializationRequest))
            ' Assign refills the existing EntitySet instead of replacing the field. The
            ' constructor's attach and detach callbacks therefore stay wired, and children added
            ' or removed this way get their back-references updated.
            Me._MemberCoreSpecializationRequests.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Reference side of the BI_LicenseType key. Setting it rewrites _BI_LicenseType and moves this
    ''' object between BI_LicenseType rows' MemberCoreLicenseRequests lists.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_LicenseType_MemberCoreLicenseRequest", Storage:="_BI_LicenseType1", ThisKey:="BI_LicenseType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_LicenseType1() As BI_LicenseType
        Get
            Return Me._BI_LicenseType1.Entity
        End Get
        Set(value As BI_LicenseType)
            ' The setter proceeds when the row differs, or when the reference has never been
            ' loaded or assigned. Assigning Nothing to a fresh object therefore still runs, marks
            ' the reference as assigned, and from then on locks the BI_LicenseType key setter.
            Dim previousValue As BI_LicenseType = Me._BI_LicenseType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_LicenseType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The old link is undone only if there was a previous row. Clearing the reference
                ' before the Remove means that, if the removal leads back into this setter with
                ' Nothing, the equality check finds nothing to do.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_LicenseType1.Entity = Nothing
                    ' Drops this object from the old row's collection so that the old row no
                    ' longer lists it.
                    previousValue.MemberCoreLicenseRequests.Remove(Me)
                End If
                ' The new row is stored before it is added to its collection. If that add calls
                ' back into this setter with the same row, the equality check ends the call.
                Me._BI_LicenseType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenseRequests.Add(Me)
                    ' Copies the row's ID straight into the key field, bypassing the
                    ' BI_LicenseType setter, which would throw now that the reference holds a
                    ' value. For example, a row with ID 3 leaves _BI_LicenseType at 3. No
                    ' PropertyChanged is raised for "BI_LicenseType".
                    Me._BI_LicenseType = CType(value.ID, Global.System.Nullable(Of Integer))
                Else
                    ' With no row, the key becomes Nothing, matching a NULL column.
                    Me._BI_LicenseType = CType(Nothing, Global.System.Nullable(Of Integer))
                End If
                ' Only the reference's name is reported. Listeners bound to BI_LicenseType do not
                ' hear that the key changed.
                Me.SendPropertyChanged("BI_LicenseType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference side of the BI_Province key. It follows the same steps as BI_LicenseType1, using
    ''' the province's MemberCoreLicenseRequests list.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreLicenseRequest", Storage:="_BI_Province1", ThisKey:="BI_Province", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_Province1() As BI_Province
        Get
            Return Me._BI_Province1.Entity
        End Get
        Set(value As BI_Province)
            Dim previousValue As BI_Province = Me._BI_Province1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_Province1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Province1.Entity = Nothing
                    previousValue.MemberCoreLicenseRequests.Remove(Me)
                End If
                Me._BI_Province1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenseRequests.Add(Me)
                    ' Writes the province ID into _BI_Province directly, because the guarded
                    ' BI_Province setter would throw once _BI_Province1 is set.
                    Me._BI_Province = CType(value.ID, Global.System.Nullable(Of Integer))
                Else
                    Me._BI_Province = CType(Nothing, Global.System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_Province1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A second link to BI_Province through BI_ProvinceActivity. The same province row can fill
    ''' both roles, and each role keeps its own list on the province.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreLicenseRequest1", Storage:="_BI_Province2", ThisKey:="BI_ProvinceActivity", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_Province2() As BI_Province
        Get
            Return Me._BI_Province2.Entity
        End Get
        Set(value As BI_Province)
            Dim previousValue As BI_Province = Me._BI_Province2.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_Province2.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Province2.Entity = Nothing
                    ' Removes this object from MemberCoreLicenseRequests1, the province list
                    ' reserved for this role, not from MemberCoreLicenseRequests.
                    previousValue.MemberCoreLicenseRequests1.Remove(Me)
                End If
                Me._BI_Province2.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenseRequests1.Add(Me)
                    ' Sets BI_ProvinceActivity, not BI_Province, from the province's ID.
                    Me._BI_ProvinceActivity = CType(value.ID, Global.System.Nullable(Of Integer))
                Else
                    Me._BI_ProvinceActivity = CType(Nothing, Global.System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_Province2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference side of the required MemberCore key. It moves this object between MemberCore rows'
    ''' MemberCoreLicenseRequests lists and rewrites _MemberCore.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreLicenseRequest", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                ' Raised once before any field or collection changes, so a tracker sees the
                ' pre-change state of this object.
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreLicenseRequests.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreLicenseRequests.Add(Me)
                    ' Copies the parent's ID into the non-nullable key field without going through
                    ' the guarded MemberCore setter.
                    Me._MemberCore = value.ID
                Else
                    ' The key column is a non-nullable Decimal, so clearing the parent writes 0,
                    ' not Nothing. MemberCore then reads 0 while MemberCore1 is Nothing.
                    Me._MemberCore = CType(Nothing, Decimal)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised by every column and reference setter, and by the attach and detach callbacks, always
    ''' with the shared empty-name arguments.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Carries the property name, which is the reference name for the association setters and the
    ''' column property name for the scalar setters.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived class can add to or replace the notification raised before each
    ''' change. The handler field is tested first, so with no listeners the call does nothing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Allocates new arguments on each call because the name varies. With no listeners, nothing is
    ''' allocated or raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the EntitySet when a child is added to MemberCoreSpecializationRequests. This
    ''' object is reported as changing before the child's back-reference is pointed at it.
    ''' </summary>
    Private Sub attach_MemberCoreSpecializationRequests(entity As MemberCoreSpecializationRequest)
        Me.SendPropertyChanging()
        ' Sets the child's reference side to this object. The child's key column is then expected
        ' to follow this object's ID through that reference.
        entity.MemberCoreLicenseRequest1 = Me
    End Sub

    ''' <summary>
    ''' Called by the EntitySet when a child is removed from the collection, including a removal
    ''' made by Assign.
    ''' </summary>
    Private Sub detach_MemberCoreSpecializationRequests(entity As MemberCoreSpecializationRequest)
        Me.SendPropertyChanging()
        ' Clears the child's back-reference, so the child no longer names this object as its
        ' request.
        entity.MemberCoreLicenseRequest1 = Nothing
    End Sub
End Class
