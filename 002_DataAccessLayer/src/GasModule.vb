' Maps one row of the dbo.GasModule table to an object that LINQ to SQL can query, track and save,
' together with its lookup rows, parent rows and child collections. The context writes each column
' straight into its private field. Code goes through a public property whose setter ignores equal
' values, refuses to change a foreign key once the related object is loaded or assigned, and
' raises PropertyChanging before the write and PropertyChanged after it. Reference setters keep
' the key field and the other side's collection in step, and child collections call attach and
' detach handlers here. The Extra_ properties at the end are never loaded or saved.
Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The table name is given explicitly, so renaming the class leaves the mapping intact. Because the
''' class implements both notification interfaces, a DataContext can follow each edit as it happens
''' instead of comparing every entity with a stored copy at submit time.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasModule")>  _
Public Class GasModule
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared argument object with an empty property name is passed on every
    ''' PropertyChanging raise, so no allocation happens per edit; the cost is that listeners learn
    ''' only that this object is about to change, not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Holds the identity key. The database generates this column, so a new object keeps 0 here
    ''' until SubmitChanges inserts the row and the OnInsert sync copies the generated number back
    ''' into this field.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Raw foreign key behind the GasRequestCore1 reference; it is written either by its own
    ''' property or by that reference's setter, and the two are expected to agree.
    ''' </summary>
    Private _GasRequestCore As Decimal
    
    Private _ModuleNo As Decimal
    
    ''' <summary>
    ''' A Double mapped to a Float column; equality in its setter uses the = operator, which matters
    ''' for NaN (see the setter).
    ''' </summary>
    Private _ModuleCapacity As Double
    
    ''' <summary>
    ''' Mapped to a NOT NULL column, yet a new object starts with Nothing here, so it has to be set
    ''' before the first insert.
    ''' </summary>
    Private _UnitNos As String
    
    ''' <summary>
    ''' Non-nullable key for MW_GasTariffType1; a new object holds 0 until a value or a reference is
    ''' assigned.
    ''' </summary>
    Private _MW_GasTariffType As Short
    
    Private _ValueMoney As Integer
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _MemberCoreDateTime As String
    
    ''' <summary>
    ''' Raw key for MemberCore2, not MemberCore1; MemberCore1 uses _MemberCoreAgentMadule instead,
    ''' so the two MemberCore references never share a key.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _TimeToShow As String
    
    Private _BI_GasConsumeType As System.Nullable(Of Short)
    
    Private _BI_GasUsageType As System.Nullable(Of Short)
    
    Private _BI_GasResponseType As System.Nullable(Of Short)
    
    Private _BI_GasPipeType As Short
    
    Private _AdminComment As String
    
    Private _BI_GasModuleType As System.Nullable(Of Short)
    
    Private _MW_GasModuleStep As System.Nullable(Of Short)
    
    Private _MainModuleNo As Decimal
    
    Private _ModuleMetraj As System.Nullable(Of Double)
    
    Private _CountUnit As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' One key column serves two references, GasTariff1 and GasTariff2; either reference's setter
    ''' overwrites it.
    ''' </summary>
    Private _GasTariff As System.Nullable(Of Decimal)
    
    Private _MemberComment As String
    
    Private _MemberCoreReportDateTime As String
    
    Private _PlanReportDateTime As String
    
    Private _RequestNO As System.Nullable(Of Decimal)
    
    Private _DEMIS_LAST_ENIS_ID As System.Nullable(Of Long)
    
    Private _DiffValueTariff As System.Nullable(Of Integer)
    
    Private _ConfirmToOrgan As String
    
    Private _GasVersion As String
    
    Private _DeviceNO As String
    
    Private _Planfile As String
    
    Private _ParentID As System.Nullable(Of Decimal)
    
    Private _DEMIS_FIRST_ENIS_ID As System.Nullable(Of Long)
    
    Private _DEMIS_ENDS_ID As System.Nullable(Of Long)
    
    Private _MW_PaySanadGas As System.Nullable(Of Short)
    
    Private _CalCulatedValue As System.Nullable(Of Integer)
    
    Private _flg_subscribe As System.Nullable(Of Boolean)
    
    Private _SentDateTime As String
    
    Private _SentDateTimeEng As System.Nullable(Of Date)
    
    Private _SentDateEng As System.Nullable(Of Date)
    
    Private _SentUserId As System.Nullable(Of Integer)
    
    Private _PlanFileUrlForOrganGas As String
    
    Private _ReportDesign As String
    
    Private _MW_GasModuleValueMoneyType As System.Nullable(Of Short)
    
    Private _IsNewModule As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Storage for the MemberCoreAgentModule property and the key behind MemberCore1; the field
    ''' name and property name differ, and the mapping relies on both as written.
    ''' </summary>
    Private _MemberCoreAgentMadule As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Each child collection holds rows whose GasModule column equals this object's ID. These
    ''' EntitySet objects are created once in the constructor with attach and detach callbacks, so
    ''' replacing a field with a different instance would drop those callbacks; the public setters
    ''' use Assign for that reason.
    ''' </summary>
    Private _GasPackageTemporaries As EntitySet(Of GasPackageTemporary)
    
    Private _GasUnits As EntitySet(Of GasUnit)
    
    Private _GasModulePackages As EntitySet(Of GasModulePackage)
    
    Private _GasModuleLogs As EntitySet(Of GasModuleLog)
    
    Private _GasModuleForSanads As EntitySet(Of GasModuleForSanad)
    
    ''' <summary>
    ''' Each EntityRef holds one related row for a foreign key defined on this side; it stays empty
    ''' until the context loads it or a reference setter assigns it.
    ''' </summary>
    Private _BI_GasConsumeType1 As EntityRef(Of BI_GasConsumeType)
    
    Private _BI_GasModuleType1 As EntityRef(Of BI_GasModuleType)
    
    Private _BI_GasPipeType1 As EntityRef(Of BI_GasPipeType)
    
    Private _BI_GasResponseType1 As EntityRef(Of BI_GasResponseType)
    
    Private _BI_GasUsageType1 As EntityRef(Of BI_GasUsageType)
    
    Private _GasRequestCore1 As EntityRef(Of GasRequestCore)
    
    Private _GasTariff1 As EntityRef(Of GasTariff)
    
    ''' <summary>
    ''' A second reference to the same GasTariff table over the same _GasTariff key, linked to the
    ''' other row's GasModules1 collection instead of GasModules.
    ''' </summary>
    Private _GasTariff2 As EntityRef(Of GasTariff)
    
    Private _MW_GasModuleStep1 As EntityRef(Of MW_GasModuleStep)
    
    Private _MW_GasModuleValueMoneyType1 As EntityRef(Of MW_GasModuleValueMoneyType)
    
    Private _MW_GasTariffType1 As EntityRef(Of MW_GasTariffType)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' Second reference to MemberCore, keyed on _MemberCore and linked to the other row's
    ''' GasModules1 collection; MemberCore1 uses a different key and GasModules.
    ''' </summary>
    Private _MemberCore2 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' Prepares every association holder so no collection getter returns Nothing and every foreign
    ''' key setter can read HasLoadedOrAssignedValue. Objects built by the context also run this
    ''' constructor before their fields are filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Passing the handlers here is what makes Add and Remove on the collection reach attach_
        ' and detach_ below; a set built without them would not touch the child's GasModule1
        ' reference.
        Me._GasPackageTemporaries = New EntitySet(Of GasPackageTemporary)(AddressOf Me.attach_GasPackageTemporaries, AddressOf Me.detach_GasPackageTemporaries)
        Me._GasUnits = New EntitySet(Of GasUnit)(AddressOf Me.attach_GasUnits, AddressOf Me.detach_GasUnits)
        Me._GasModulePackages = New EntitySet(Of GasModulePackage)(AddressOf Me.attach_GasModulePackages, AddressOf Me.detach_GasModulePackages)
        Me._GasModuleLogs = New EntitySet(Of GasModuleLog)(AddressOf Me.attach_GasModuleLogs, AddressOf Me.detach_GasModuleLogs)
        Me._GasModuleForSanads = New EntitySet(Of GasModuleForSanad)(AddressOf Me.attach_GasModuleForSanads, AddressOf Me.detach_GasModuleForSanads)
        ' EntityRef is a structure, so these lines reset each reference to the empty state with
        ' HasLoadedOrAssignedValue false, the state the raw key setters test before allowing a
        ' change.
        Me._BI_GasConsumeType1 = New EntityRef(Of BI_GasConsumeType)()
        Me._BI_GasModuleType1 = New EntityRef(Of BI_GasModuleType)()
        Me._BI_GasPipeType1 = New EntityRef(Of BI_GasPipeType)()
        Me._BI_GasResponseType1 = New EntityRef(Of BI_GasResponseType)()
        Me._BI_GasUsageType1 = New EntityRef(Of BI_GasUsageType)()
        Me._GasRequestCore1 = New EntityRef(Of GasRequestCore)()
        Me._GasTariff1 = New EntityRef(Of GasTariff)()
        Me._GasTariff2 = New EntityRef(Of GasTariff)()
        Me._MW_GasModuleStep1 = New EntityRef(Of MW_GasModuleStep)()
        Me._MW_GasModuleValueMoneyType1 = New EntityRef(Of MW_GasModuleValueMoneyType)()
        Me._MW_GasTariffType1 = New EntityRef(Of MW_GasTariffType)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
        Me._MemberCore2 = New EntityRef(Of MemberCore)()
    End Sub
    
    ''' <summary>
    ''' Setting ID by hand on a new object has no effect on the insert, because a database-generated
    ''' column is not sent; the value read back after insert replaces it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Decimal equality compares numeric value, so assigning 5.0 over a stored 5 counts as
            ' no change and raises no events, and the context does not mark the object modified.
            If ((Me._ID = value)  _
                        = false) Then
                ' PropertyChanging must fire before the field is overwritten: the change tracker
                ' uses it to capture the original values, and after the write the old value would
                ' be gone.
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column allows 36 digits, but Decimal holds only about 28 to 29 significant digits, so a
    ''' stored key longer than that cannot be read into this property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestCore", DbType:="Decimal(36,0) NOT NULL")>  _
    Public Property GasRequestCore() As Decimal
        Get
            Return Me._GasRequestCore
        End Get
        Set
            If ((Me._GasRequestCore = value)  _
                        = false) Then
                ' Once GasRequestCore1 has been loaded or assigned, this key can change only
                ' through that reference; setting a different number here throws instead of
                ' leaving key and object in disagreement. Setting the same number passes, because
                ' the equality test above exits first.
                If Me._GasRequestCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._GasRequestCore = value
                Me.SendPropertyChanged("GasRequestCore")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal(18,0) always fits in Decimal, so unlike the 36-digit keys this value has no range
    ''' gap between column and property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModuleNo", DbType:="Decimal(18,0) NOT NULL")>  _
    Public Property ModuleNo() As Decimal
        Get
            Return Me._ModuleNo
        End Get
        Set
            If ((Me._ModuleNo = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ModuleNo = value
                Me.SendPropertyChanged("ModuleNo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A new object holds 0.0 here; the NOT NULL column gets that value unless something sets it
    ''' first.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModuleCapacity", DbType:="Float NOT NULL")>  _
    Public Property ModuleCapacity() As Double
        Get
            Return Me._ModuleCapacity
        End Get
        Set
            ' The = operator treats NaN as unequal to itself, so assigning NaN when NaN is already
            ' stored still raises both events and marks the object changed.
            If ((Me._ModuleCapacity = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ModuleCapacity = value
                Me.SendPropertyChanged("ModuleCapacity")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' CanBeNull false matches the NOT NULL column, but the setter itself accepts Nothing; a
    ''' Nothing left here surfaces only when the row is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitNos", DbType:="NVarChar(255) NOT NULL", CanBeNull:=false)>  _
    Public Property UnitNos() As String
        Get
            Return Me._UnitNos
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally with
            ' case, so changing only letter case counts as a change, and Nothing versus an empty
            ' string also counts.
            If (String.Equals(Me._UnitNos, value) = false) Then
                Me.SendPropertyChanging
                Me._UnitNos = value
                Me.SendPropertyChanged("UnitNos")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasTariffType", DbType:="SmallInt NOT NULL")>  _
    Public Property MW_GasTariffType() As Short
        Get
            Return Me._MW_GasTariffType
        End Get
        Set
            If ((Me._MW_GasTariffType = value)  _
                        = false) Then
                ' Same guard as GasRequestCore: once MW_GasTariffType1 is loaded or assigned,
                ' change the tariff type through that reference, not through this number.
                If Me._MW_GasTariffType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_GasTariffType = value
                Me.SendPropertyChanged("MW_GasTariffType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int NOT NULL with no default here, so a new object saves 0 unless the value is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ValueMoney", DbType:="Int NOT NULL")>  _
    Public Property ValueMoney() As Integer
        Get
            Return Me._ValueMoney
        End Get
        Set
            If ((Me._ValueMoney = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ValueMoney = value
                Me.SendPropertyChanged("ValueMoney")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Int: Nothing is saved as a database null.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty value as different
            ' from 0, so going from Nothing to 0 raises both events.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10) is fixed length: a shorter value such as "abc" is stored padded with spaces to 10
    ''' characters and comes back padded, so later assigning the unpadded "abc" counts as a change.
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
    ''' Same fixed-length rule as ModifiedDate: values of fewer than 10 characters come back with
    ''' trailing spaces.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreDateTime", DbType:="NVarChar(255)")>  _
    Public Property MemberCoreDateTime() As String
        Get
            Return Me._MemberCoreDateTime
        End Get
        Set
            If (String.Equals(Me._MemberCoreDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreDateTime = value
                Me.SendPropertyChanged("MemberCoreDateTime")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A nullable key whose reference is MemberCore2; Nothing here means no related MemberCore row
    ''' through this link.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                ' This guard checks _MemberCore2 because that is the reference keyed on this
                ' column; _MemberCore1 is keyed on MemberCoreAgentModule.
                If Me._MemberCore2.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TimeToShow", DbType:="NVarChar(250)")>  _
    Public Property TimeToShow() As String
        Get
            Return Me._TimeToShow
        End Get
        Set
            If (String.Equals(Me._TimeToShow, value) = false) Then
                Me.SendPropertyChanging
                Me._TimeToShow = value
                Me.SendPropertyChanged("TimeToShow")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A nullable lookup key: Nothing means no BI_GasConsumeType row, while a number must match an
    ''' existing ID on save if the database enforces the relation.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasConsumeType", DbType:="SmallInt")>  _
    Public Property BI_GasConsumeType() As System.Nullable(Of Short)
        Get
            Return Me._BI_GasConsumeType
        End Get
        Set
            If (Me._BI_GasConsumeType.Equals(value) = false) Then
                ' Once BI_GasConsumeType1 is loaded or assigned, changing this number throws;
                ' assign the reference instead, and its setter writes this field itself.
                If Me._BI_GasConsumeType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_GasConsumeType = value
                Me.SendPropertyChanged("BI_GasConsumeType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasUsageType", DbType:="SmallInt")>  _
    Public Property BI_GasUsageType() As System.Nullable(Of Short)
        Get
            Return Me._BI_GasUsageType
        End Get
        Set
            If (Me._BI_GasUsageType.Equals(value) = false) Then
                If Me._BI_GasUsageType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_GasUsageType = value
                Me.SendPropertyChanged("BI_GasUsageType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasResponseType", DbType:="SmallInt")>  _
    Public Property BI_GasResponseType() As System.Nullable(Of Short)
        Get
            Return Me._BI_GasResponseType
        End Get
        Set
            If (Me._BI_GasResponseType.Equals(value) = false) Then
                If Me._BI_GasResponseType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_GasResponseType = value
                Me.SendPropertyChanged("BI_GasResponseType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the other BI_ keys this one is NOT NULL and non-nullable, so there is no "none"
    ''' state; a new object holds 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasPipeType", DbType:="SmallInt NOT NULL")>  _
    Public Property BI_GasPipeType() As Short
        Get
            Return Me._BI_GasPipeType
        End Get
        Set
            If ((Me._BI_GasPipeType = value)  _
                        = false) Then
                ' Same lock as the other keys: with BI_GasPipeType1 loaded or assigned, only that
                ' reference may change this value.
                If Me._BI_GasPipeType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_GasPipeType = value
                Me.SendPropertyChanged("BI_GasPipeType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(MAX) has no practical length limit, unlike the 250 and 255 character columns around
    ''' it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminComment", DbType:="NVarChar(MAX)")>  _
    Public Property AdminComment() As String
        Get
            Return Me._AdminComment
        End Get
        Set
            If (String.Equals(Me._AdminComment, value) = false) Then
                Me.SendPropertyChanging
                Me._AdminComment = value
                Me.SendPropertyChanged("AdminComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasModuleType", DbType:="SmallInt")>  _
    Public Property BI_GasModuleType() As System.Nullable(Of Short)
        Get
            Return Me._BI_GasModuleType
        End Get
        Set
            If (Me._BI_GasModuleType.Equals(value) = false) Then
                ' Guard for BI_GasModuleType1; the equality test runs first, so reassigning the
                ' current key is harmless even when the reference is loaded.
                If Me._BI_GasModuleType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_GasModuleType = value
                Me.SendPropertyChanged("BI_GasModuleType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasModuleStep", DbType:="SmallInt")>  _
    Public Property MW_GasModuleStep() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasModuleStep
        End Get
        Set
            If (Me._MW_GasModuleStep.Equals(value) = false) Then
                ' Guard for MW_GasModuleStep1, with the same rule as the other lookup keys.
                If Me._MW_GasModuleStep1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_GasModuleStep = value
                Me.SendPropertyChanged("MW_GasModuleStep")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NOT NULL Decimal(18,0); a new object saves 0 unless set. Nothing in this class links it to
    ''' ModuleNo.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainModuleNo", DbType:="Decimal(18,0) NOT NULL")>  _
    Public Property MainModuleNo() As Decimal
        Get
            Return Me._MainModuleNo
        End Get
        Set
            If ((Me._MainModuleNo = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._MainModuleNo = value
                Me.SendPropertyChanged("MainModuleNo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A nullable Double; Nothing is saved as a database null.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModuleMetraj", DbType:="Float")>  _
    Public Property ModuleMetraj() As System.Nullable(Of Double)
        Get
            Return Me._ModuleMetraj
        End Get
        Set
            ' Unlike ModuleCapacity, this nullable Double compares through Equals, which does
            ' treat NaN as equal to NaN, so assigning NaN over NaN raises nothing.
            If (Me._ModuleMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ModuleMetraj = value
                Me.SendPropertyChanged("ModuleMetraj")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A nullable Int with no link to the GasUnits collection; nothing here keeps it equal to the
    ''' number of units.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountUnit", DbType:="Int")>  _
    Public Property CountUnit() As System.Nullable(Of Integer)
        Get
            Return Me._CountUnit
        End Get
        Set
            If (Me._CountUnit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CountUnit = value
                Me.SendPropertyChanged("CountUnit")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable key shared by GasTariff1 and GasTariff2; Nothing here clears both links when the
    ''' row is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasTariff", DbType:="Decimal(36,0)")>  _
    Public Property GasTariff() As System.Nullable(Of Decimal)
        Get
            Return Me._GasTariff
        End Get
        Set
            If (Me._GasTariff.Equals(value) = false) Then
                ' Both tariff references are keyed on this one column, so the raw value is locked
                ' as soon as either of them has been loaded or assigned.
                If (Me._GasTariff1.HasLoadedOrAssignedValue OrElse Me._GasTariff2.HasLoadedOrAssignedValue) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._GasTariff = value
                Me.SendPropertyChanged("GasTariff")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(MAX) text, compared ordinally like the other strings.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberComment", DbType:="NVarChar(MAX)")>  _
    Public Property MemberComment() As String
        Get
            Return Me._MemberComment
        End Get
        Set
            If (String.Equals(Me._MemberComment, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberComment = value
                Me.SendPropertyChanged("MemberComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreReportDateTime", DbType:="NVarChar(250)")>  _
    Public Property MemberCoreReportDateTime() As String
        Get
            Return Me._MemberCoreReportDateTime
        End Get
        Set
            If (String.Equals(Me._MemberCoreReportDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreReportDateTime = value
                Me.SendPropertyChanged("MemberCoreReportDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanReportDateTime", DbType:="NVarChar(250)")>  _
    Public Property PlanReportDateTime() As String
        Get
            Return Me._PlanReportDateTime
        End Get
        Set
            If (String.Equals(Me._PlanReportDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._PlanReportDateTime = value
                Me.SendPropertyChanged("PlanReportDateTime")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A nullable Decimal(18,0) with no association; it is a plain number here, not a link to
    ''' another object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestNO", DbType:="Decimal(18,0)")>  _
    Public Property RequestNO() As System.Nullable(Of Decimal)
        Get
            Return Me._RequestNO
        End Get
        Set
            If (Me._RequestNO.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._RequestNO = value
                Me.SendPropertyChanged("RequestNO")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The three BigInt columns map to nullable Long and carry no associations in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DEMIS_LAST_ENIS_ID", DbType:="BigInt")>  _
    Public Property DEMIS_LAST_ENIS_ID() As System.Nullable(Of Long)
        Get
            Return Me._DEMIS_LAST_ENIS_ID
        End Get
        Set
            If (Me._DEMIS_LAST_ENIS_ID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DEMIS_LAST_ENIS_ID = value
                Me.SendPropertyChanged("DEMIS_LAST_ENIS_ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A plain nullable Int; nothing in this class computes it from ValueMoney or GasTariff.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DiffValueTariff", DbType:="Int")>  _
    Public Property DiffValueTariff() As System.Nullable(Of Integer)
        Get
            Return Me._DiffValueTariff
        End Get
        Set
            If (Me._DiffValueTariff.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DiffValueTariff = value
                Me.SendPropertyChanged("DiffValueTariff")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmToOrgan", DbType:="NVarChar(250)")>  _
    Public Property ConfirmToOrgan() As String
        Get
            Return Me._ConfirmToOrgan
        End Get
        Set
            If (String.Equals(Me._ConfirmToOrgan, value) = false) Then
                Me.SendPropertyChanging
                Me._ConfirmToOrgan = value
                Me.SendPropertyChanged("ConfirmToOrgan")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(2) is fixed length, so a one-character value such as "7" comes back as "7" followed by
    ''' a space and then differs from the unpadded string.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasVersion", DbType:="NChar(2)")>  _
    Public Property GasVersion() As String
        Get
            Return Me._GasVersion
        End Get
        Set
            If (String.Equals(Me._GasVersion, value) = false) Then
                Me.SendPropertyChanging
                Me._GasVersion = value
                Me.SendPropertyChanged("GasVersion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeviceNO", DbType:="NVarChar(250)")>  _
    Public Property DeviceNO() As String
        Get
            Return Me._DeviceNO
        End Get
        Set
            If (String.Equals(Me._DeviceNO, value) = false) Then
                Me.SendPropertyChanging
                Me._DeviceNO = value
                Me.SendPropertyChanged("DeviceNO")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Planfile", DbType:="NVarChar(250)")>  _
    Public Property Planfile() As String
        Get
            Return Me._Planfile
        End Get
        Set
            If (String.Equals(Me._Planfile, value) = false) Then
                Me.SendPropertyChanging
                Me._Planfile = value
                Me.SendPropertyChanged("Planfile")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A nullable Decimal key with no association defined here, so assigning it loads no object and
    ''' checks nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
    Public Property ParentID() As System.Nullable(Of Decimal)
        Get
            Return Me._ParentID
        End Get
        Set
            If (Me._ParentID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParentID = value
                Me.SendPropertyChanged("ParentID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DEMIS_FIRST_ENIS_ID", DbType:="BigInt")>  _
    Public Property DEMIS_FIRST_ENIS_ID() As System.Nullable(Of Long)
        Get
            Return Me._DEMIS_FIRST_ENIS_ID
        End Get
        Set
            If (Me._DEMIS_FIRST_ENIS_ID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DEMIS_FIRST_ENIS_ID = value
                Me.SendPropertyChanged("DEMIS_FIRST_ENIS_ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DEMIS_ENDS_ID", DbType:="BigInt")>  _
    Public Property DEMIS_ENDS_ID() As System.Nullable(Of Long)
        Get
            Return Me._DEMIS_ENDS_ID
        End Get
        Set
            If (Me._DEMIS_ENDS_ID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DEMIS_ENDS_ID = value
                Me.SendPropertyChanged("DEMIS_ENDS_ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A SmallInt value with no reference property, unlike the other MW_ columns, so it has no
    ''' foreign key guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_PaySanadGas", DbType:="SmallInt")>  _
    Public Property MW_PaySanadGas() As System.Nullable(Of Short)
        Get
            Return Me._MW_PaySanadGas
        End Get
        Set
            If (Me._MW_PaySanadGas.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_PaySanadGas = value
                Me.SendPropertyChanged("MW_PaySanadGas")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A plain nullable Int; no calculation happens in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CalCulatedValue", DbType:="Int")>  _
    Public Property CalCulatedValue() As System.Nullable(Of Integer)
        Get
            Return Me._CalCulatedValue
        End Get
        Set
            If (Me._CalCulatedValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CalCulatedValue = value
                Me.SendPropertyChanged("CalCulatedValue")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit maps to nullable Boolean, giving three states: True, False and Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_flg_subscribe", DbType:="Bit")>  _
    Public Property flg_subscribe() As System.Nullable(Of Boolean)
        Get
            Return Me._flg_subscribe
        End Get
        Set
            If (Me._flg_subscribe.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._flg_subscribe = value
                Me.SendPropertyChanged("flg_subscribe")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SentDateTime", DbType:="NVarChar(250)")>  _
    Public Property SentDateTime() As String
        Get
            Return Me._SentDateTime
        End Get
        Set
            If (String.Equals(Me._SentDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._SentDateTime = value
                Me.SendPropertyChanged("SentDateTime")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DateTime keeps the time of day; Equals on the nullable Date compares the full value,
    ''' including ticks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SentDateTimeEng", DbType:="DateTime")>  _
    Public Property SentDateTimeEng() As System.Nullable(Of Date)
        Get
            Return Me._SentDateTimeEng
        End Get
        Set
            If (Me._SentDateTimeEng.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SentDateTimeEng = value
                Me.SendPropertyChanged("SentDateTimeEng")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Date column keeps only the day, so a value set to 14:30 comes back from the database at
    ''' 00:00 on the same day and then no longer equals the value that was set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SentDateEng", DbType:="Date")>  _
    Public Property SentDateEng() As System.Nullable(Of Date)
        Get
            Return Me._SentDateEng
        End Get
        Set
            If (Me._SentDateEng.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SentDateEng = value
                Me.SendPropertyChanged("SentDateEng")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A plain nullable Int with no association to a user row in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SentUserId", DbType:="Int")>  _
    Public Property SentUserId() As System.Nullable(Of Integer)
        Get
            Return Me._SentUserId
        End Get
        Set
            If (Me._SentUserId.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SentUserId = value
                Me.SendPropertyChanged("SentUserId")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(2500), a longer limit than the other text columns apart from the MAX ones.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanFileUrlForOrganGas", DbType:="NVarChar(2500)")>  _
    Public Property PlanFileUrlForOrganGas() As String
        Get
            Return Me._PlanFileUrlForOrganGas
        End Get
        Set
            If (String.Equals(Me._PlanFileUrlForOrganGas, value) = false) Then
                Me.SendPropertyChanging
                Me._PlanFileUrlForOrganGas = value
                Me.SendPropertyChanged("PlanFileUrlForOrganGas")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReportDesign", DbType:="NVarChar(MAX)")>  _
    Public Property ReportDesign() As String
        Get
            Return Me._ReportDesign
        End Get
        Set
            If (String.Equals(Me._ReportDesign, value) = false) Then
                Me.SendPropertyChanging
                Me._ReportDesign = value
                Me.SendPropertyChanged("ReportDesign")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable key behind MW_GasModuleValueMoneyType1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasModuleValueMoneyType", DbType:="SmallInt")>  _
    Public Property MW_GasModuleValueMoneyType() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasModuleValueMoneyType
        End Get
        Set
            If (Me._MW_GasModuleValueMoneyType.Equals(value) = false) Then
                ' Locked once MW_GasModuleValueMoneyType1 is loaded or assigned; change it through
                ' that reference instead.
                If Me._MW_GasModuleValueMoneyType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_GasModuleValueMoneyType = value
                Me.SendPropertyChanged("MW_GasModuleValueMoneyType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Another three-state Bit column; Nothing and False count as different values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsNewModule", DbType:="Bit")>  _
    Public Property IsNewModule() As System.Nullable(Of Boolean)
        Get
            Return Me._IsNewModule
        End Get
        Set
            If (Me._IsNewModule.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._IsNewModule = value
                Me.SendPropertyChanged("IsNewModule")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The property name, not the Storage field, is what MemberCore1's ThisKey refers to, and since
    ''' no column Name is given it is also the column name; renaming the property breaks both.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreAgentMadule", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreAgentModule() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreAgentMadule
        End Get
        Set
            If (Me._MemberCoreAgentMadule.Equals(value) = false) Then
                ' Guarded by _MemberCore1, the reference whose ThisKey is this property.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCoreAgentMadule = value
                Me.SendPropertyChanged("MemberCoreAgentModule")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey ID with OtherKey GasModule selects the child rows whose GasModule column equals this
    ''' ID; for a new object that ID is 0 until the insert assigns a real one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModule_GasPackageTemporary", Storage:="_GasPackageTemporaries", ThisKey:="ID", OtherKey:="GasModule")>  _
    Public Property GasPackageTemporaries() As EntitySet(Of GasPackageTemporary)
        Get
            Return Me._GasPackageTemporaries
        End Get
        Set
            ' Assign replaces the contents of the existing set instead of swapping the object, so
            ' the attach and detach callbacks still run for each item added or removed.
            Me._GasPackageTemporaries.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModule_GasUnit", Storage:="_GasUnits", ThisKey:="ID", OtherKey:="GasModule")>  _
    Public Property GasUnits() As EntitySet(Of GasUnit)
        Get
            Return Me._GasUnits
        End Get
        Set
            ' Same rule as GasPackageTemporaries: each GasUnit that Assign adds goes through
            ' attach_GasUnits and is pointed back at this object.
            Me._GasUnits.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModule_GasModulePackage", Storage:="_GasModulePackages", ThisKey:="ID", OtherKey:="GasModule")>  _
    Public Property GasModulePackages() As EntitySet(Of GasModulePackage)
        Get
            Return Me._GasModulePackages
        End Get
        Set
            ' Assign keeps the same EntitySet instance, so the callbacks set in the constructor
            ' stay in force.
            Me._GasModulePackages.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModule_GasModuleLog", Storage:="_GasModuleLogs", ThisKey:="ID", OtherKey:="GasModule")>  _
    Public Property GasModuleLogs() As EntitySet(Of GasModuleLog)
        Get
            Return Me._GasModuleLogs
        End Get
        Set
            ' Log rows are replaced through Assign like the other collections; each removed log
            ' passes through detach_GasModuleLogs.
            Me._GasModuleLogs.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModule_GasModuleForSanad", Storage:="_GasModuleForSanads", ThisKey:="ID", OtherKey:="GasModule")>  _
    Public Property GasModuleForSanads() As EntitySet(Of GasModuleForSanad)
        Get
            Return Me._GasModuleForSanads
        End Get
        Set
            ' Assign here also runs the attach and detach callbacks for each GasModuleForSanad.
            Me._GasModuleForSanads.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' IsForeignKey marks this side as holding the key: ThisKey names the BI_GasConsumeType
    ''' property, whose value must equal the lookup row's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasConsumeType_GasModule", Storage:="_BI_GasConsumeType1", ThisKey:="BI_GasConsumeType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_GasConsumeType1() As BI_GasConsumeType
        Get
            ' For an object loaded by a context with deferred loading, the first read of Entity
            ' can run a query to fetch the lookup row.
            Return Me._BI_GasConsumeType1.Entity
        End Get
        Set
            ' Reading Entity here can itself trigger that deferred load, so the old row is known
            ' before anything is detached.
            Dim previousValue As BI_GasConsumeType = Me._BI_GasConsumeType1.Entity
            ' The body runs when the new object differs or the reference was never loaded or
            ' assigned. For example, assigning Nothing to a fresh object's reference still runs
            ' it, marks the reference assigned, and from then on locks the raw BI_GasConsumeType
            ' setter.
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._BI_GasConsumeType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The reference is cleared before leaving the old row's GasModules collection, so
                ' if that removal calls back into this property with Nothing, the test above sees
                ' an equal, already-assigned value and stops instead of recursing.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasConsumeType1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                ' The new object is stored before joining its collection for the same reason: a
                ' callback that assigns this property back finds the same object and does nothing.
                Me._BI_GasConsumeType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    ' The key goes into the field, not through the BI_GasConsumeType property,
                    ' because that setter would now throw: the reference has just been assigned.
                    Me._BI_GasConsumeType = value.ID
                Else
                    ' Clearing the reference leaves the nullable key empty, which is saved as a
                    ' database null.
                    Me._BI_GasConsumeType = CType(Nothing, System.Nullable(Of Short))
                End If
                ' Only the reference's name is announced; the key field changed too, but no
                ' PropertyChanged names BI_GasConsumeType, so a binding on the key alone is not
                ' refreshed.
                Me.SendPropertyChanged("BI_GasConsumeType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same sequence as BI_GasConsumeType1, keyed on BI_GasModuleType and linked through the lookup
    ''' row's GasModules collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasModuleType_GasModule", Storage:="_BI_GasModuleType1", ThisKey:="BI_GasModuleType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_GasModuleType1() As BI_GasModuleType
        Get
            Return Me._BI_GasModuleType1.Entity
        End Get
        Set
            Dim previousValue As BI_GasModuleType = Me._BI_GasModuleType1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._BI_GasModuleType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasModuleType1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._BI_GasModuleType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    ' The key is written directly because the BI_GasModuleType setter now throws
                    ' for this assigned reference.
                    Me._BI_GasModuleType = value.ID
                Else
                    Me._BI_GasModuleType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("BI_GasModuleType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Keyed on the non-nullable BI_GasPipeType, so this reference has no empty key state to fall
    ''' back on.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasPipeType_GasModule", Storage:="_BI_GasPipeType1", ThisKey:="BI_GasPipeType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_GasPipeType1() As BI_GasPipeType
        Get
            Return Me._BI_GasPipeType1.Entity
        End Get
        Set
            Dim previousValue As BI_GasPipeType = Me._BI_GasPipeType1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._BI_GasPipeType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasPipeType1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._BI_GasPipeType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    Me._BI_GasPipeType = value.ID
                Else
                    ' The key is NOT NULL, so clearing this reference stores 0 rather than an
                    ' empty value, and the row is saved with 0 unless a new pipe type is assigned.
                    Me._BI_GasPipeType = CType(Nothing,Short)
                End If
                Me.SendPropertyChanged("BI_GasPipeType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as the other lookup references, keyed on BI_GasResponseType.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasResponseType_GasModule", Storage:="_BI_GasResponseType1", ThisKey:="BI_GasResponseType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_GasResponseType1() As BI_GasResponseType
        Get
            Return Me._BI_GasResponseType1.Entity
        End Get
        Set
            Dim previousValue As BI_GasResponseType = Me._BI_GasResponseType1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._BI_GasResponseType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasResponseType1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._BI_GasResponseType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    Me._BI_GasResponseType = value.ID
                Else
                    Me._BI_GasResponseType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("BI_GasResponseType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern, keyed on BI_GasUsageType.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasUsageType_GasModule", Storage:="_BI_GasUsageType1", ThisKey:="BI_GasUsageType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_GasUsageType1() As BI_GasUsageType
        Get
            Return Me._BI_GasUsageType1.Entity
        End Get
        Set
            Dim previousValue As BI_GasUsageType = Me._BI_GasUsageType1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._BI_GasUsageType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasUsageType1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._BI_GasUsageType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    Me._BI_GasUsageType = value.ID
                Else
                    Me._BI_GasUsageType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("BI_GasUsageType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links this row to its parent GasRequestCore. The key is non-nullable, so clearing the
    ''' reference leaves a key that no longer matches any loaded object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasModule", Storage:="_GasRequestCore1", ThisKey:="GasRequestCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasRequestCore1() As GasRequestCore
        Get
            Return Me._GasRequestCore1.Entity
        End Get
        Set
            Dim previousValue As GasRequestCore = Me._GasRequestCore1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._GasRequestCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._GasRequestCore1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._GasRequestCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    Me._GasRequestCore = value.ID
                Else
                    ' Clearing the parent sets the Decimal key to 0, which the NOT NULL column
                    ' accepts, so the row would be saved pointing at 0.
                    Me._GasRequestCore = CType(Nothing,Decimal)
                End If
                Me.SendPropertyChanged("GasRequestCore1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First of two references over the GasTariff key; it joins the tariff's GasModules collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasTariff_GasModule", Storage:="_GasTariff1", ThisKey:="GasTariff", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasTariff1() As GasTariff
        Get
            Return Me._GasTariff1.Entity
        End Get
        Set
            Dim previousValue As GasTariff = Me._GasTariff1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._GasTariff1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._GasTariff1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._GasTariff1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    ' Writing T.ID here also changes the key that GasTariff2 is mapped to;
                    ' GasTariff2's stored object is not updated, so the two references can hold
                    ' different objects until the row is reloaded.
                    Me._GasTariff = value.ID
                Else
                    Me._GasTariff = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("GasTariff1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Shares the GasTariff key with GasTariff1 but joins the tariff's GasModules1 collection.
    ''' Assigning tariff T here sets the key to T.ID while GasTariff1 keeps whatever object it held.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasTariff_GasModule1", Storage:="_GasTariff2", ThisKey:="GasTariff", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasTariff2() As GasTariff
        Get
            Return Me._GasTariff2.Entity
        End Get
        Set
            Dim previousValue As GasTariff = Me._GasTariff2.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._GasTariff2.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._GasTariff2.Entity = Nothing
                    ' Removal goes to GasModules1, matching the collection this reference joins,
                    ' not GasModules.
                    previousValue.GasModules1.Remove(Me)
                End If
                Me._GasTariff2.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules1.Add(Me)
                    Me._GasTariff = value.ID
                Else
                    Me._GasTariff = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("GasTariff2")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern, keyed on the nullable MW_GasModuleStep.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasModuleStep_GasModule", Storage:="_MW_GasModuleStep1", ThisKey:="MW_GasModuleStep", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_GasModuleStep1() As MW_GasModuleStep
        Get
            Return Me._MW_GasModuleStep1.Entity
        End Get
        Set
            Dim previousValue As MW_GasModuleStep = Me._MW_GasModuleStep1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._MW_GasModuleStep1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_GasModuleStep1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._MW_GasModuleStep1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    Me._MW_GasModuleStep = value.ID
                Else
                    Me._MW_GasModuleStep = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_GasModuleStep1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern, keyed on MW_GasModuleValueMoneyType.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasModuleValueMoneyType_GasModule", Storage:="_MW_GasModuleValueMoneyType1", ThisKey:="MW_GasModuleValueMoneyType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_GasModuleValueMoneyType1() As MW_GasModuleValueMoneyType
        Get
            Return Me._MW_GasModuleValueMoneyType1.Entity
        End Get
        Set
            Dim previousValue As MW_GasModuleValueMoneyType = Me._MW_GasModuleValueMoneyType1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._MW_GasModuleValueMoneyType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_GasModuleValueMoneyType1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._MW_GasModuleValueMoneyType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    Me._MW_GasModuleValueMoneyType = value.ID
                Else
                    Me._MW_GasModuleValueMoneyType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_GasModuleValueMoneyType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Keyed on the non-nullable MW_GasTariffType, so clearing it behaves like BI_GasPipeType1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasTariffType_GasModule", Storage:="_MW_GasTariffType1", ThisKey:="MW_GasTariffType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_GasTariffType1() As MW_GasTariffType
        Get
            Return Me._MW_GasTariffType1.Entity
        End Get
        Set
            Dim previousValue As MW_GasTariffType = Me._MW_GasTariffType1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._MW_GasTariffType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_GasTariffType1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._MW_GasTariffType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    Me._MW_GasTariffType = value.ID
                Else
                    ' Clearing stores 0 in the NOT NULL key.
                    Me._MW_GasTariffType = CType(Nothing,Short)
                End If
                Me.SendPropertyChanged("MW_GasTariffType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Keyed on MemberCoreAgentModule and linked through the member's GasModules collection;
    ''' MemberCore2 covers the MemberCore key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasModule", Storage:="_MemberCore1", ThisKey:="MemberCoreAgentModule", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.GasModules.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules.Add(Me)
                    ' The write goes to the storage field behind MemberCoreAgentModule, bypassing
                    ' that property's guard, which would throw now that MemberCore1 is assigned.
                    Me._MemberCoreAgentMadule = value.ID
                Else
                    Me._MemberCoreAgentMadule = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Keyed on the MemberCore column and linked through GasModules1; the same member can be held
    ''' by both MemberCore1 and MemberCore2 through different keys.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasModule1", Storage:="_MemberCore2", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore2() As MemberCore
        Get
            Return Me._MemberCore2.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore2.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._MemberCore2.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore2.Entity = Nothing
                    ' Removal goes to GasModules1, the collection this reference joins, so
                    ' MemberCore1's entries in GasModules are left alone.
                    previousValue.GasModules1.Remove(Me)
                End If
                Me._MemberCore2.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModules1.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore2")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The change tracker subscribes here through the interface; any other subscriber receives the
    ''' same event with the shared empty-name arguments.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected and Overridable, so a derived class can intercept or suppress notifications. Every
    ''' property setter, reference setter and collection callback calls it before changing state.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field behind the event; the test skips
        ' raising when nobody subscribes.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing event, this one carries the member name, in a new argument object on
    ''' each call; for references the name is the reference property, not its key.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Runs when a GasPackageTemporary is added to GasPackageTemporaries, including through Assign.
    ''' It announces a change on this parent, then points the child's GasModule1 reference here so
    ''' the child side agrees with the collection.
    ''' </summary>
    Private Sub attach_GasPackageTemporaries(ByVal entity As GasPackageTemporary)
        Me.SendPropertyChanging
        entity.GasModule1 = Me
    End Sub
    
    ''' <summary>
    ''' Runs on removal and sets the child's GasModule1 to Nothing, so the child no longer refers to
    ''' this object in memory.
    ''' </summary>
    Private Sub detach_GasPackageTemporaries(ByVal entity As GasPackageTemporary)
        Me.SendPropertyChanging
        entity.GasModule1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Same attach rule for GasUnits: adding a unit points its GasModule1 at this object.
    ''' </summary>
    Private Sub attach_GasUnits(ByVal entity As GasUnit)
        Me.SendPropertyChanging
        entity.GasModule1 = Me
    End Sub
    
    ''' <summary>
    ''' Removing a unit clears its GasModule1 reference.
    ''' </summary>
    Private Sub detach_GasUnits(ByVal entity As GasUnit)
        Me.SendPropertyChanging
        entity.GasModule1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Attach handler for GasModulePackages, with the same order: notify first, then set the
    ''' child's reference.
    ''' </summary>
    Private Sub attach_GasModulePackages(ByVal entity As GasModulePackage)
        Me.SendPropertyChanging
        entity.GasModule1 = Me
    End Sub
    
    Private Sub detach_GasModulePackages(ByVal entity As GasModulePackage)
        Me.SendPropertyChanging
        entity.GasModule1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Attach handler for GasModuleLogs; a log added here is pointed back at this object.
    ''' </summary>
    Private Sub attach_GasModuleLogs(ByVal entity As GasModuleLog)
        Me.SendPropertyChanging
        entity.GasModule1 = Me
    End Sub
    
    Private Sub detach_GasModuleLogs(ByVal entity As GasModuleLog)
        Me.SendPropertyChanging
        entity.GasModule1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Attach handler for GasModuleForSanads, following the same steps as the other collections.
    ''' </summary>
    Private Sub attach_GasModuleForSanads(ByVal entity As GasModuleForSanad)
        Me.SendPropertyChanging
        entity.GasModule1 = Me
    End Sub
    
    ''' <summary>
    ''' Detach handler for GasModuleForSanads; it clears the child's back-reference after raising
    ''' PropertyChanging.
    ''' </summary>
    Private Sub detach_GasModuleForSanads(ByVal entity As GasModuleForSanad)
        Me.SendPropertyChanging
        entity.GasModule1 = Nothing
    End Sub

    ''' <summary>
    ''' The Extra_ properties carry no Column attribute, so LINQ to SQL neither loads nor saves
    ''' them. After a query they are Nothing until code sets them, and setting them raises no
    ''' notification, so changing only these leaves the object unmodified for SubmitChanges.
    ''' </summary>
    Public Property Extra_Lat As String
    ''' <summary>
    ''' Extra_Lat and Extra_Lng are plain text; nothing here parses them or checks a range.
    ''' </summary>
    Public Property Extra_Lng As String
    Public Property Extra_InspectCode As String

    Public Property Extra_Code As String
    Public Property Extra_AddressProject As String

    ''' <summary>
    ''' A string with no tie to the mapped MemberCoreAgentModule key; setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Public Property Extra_MemberCoreAgentID As String
    Public Property Extra_BI_GasRegion As String
    Public Property Extra_BI_GasRegionDetail As String
    Public Property Extra_BI_GasLightingType As String
    Public Property Extra_Arrayform As String

    ''' <summary>
    ''' A plain string; nothing in this class parses or validates its content.
    ''' </summary>
    Public Property Extra_pJSONUI As String

    Public Property Extra_Perfix As String
  
    Public Property Extra_MW_BuildingType As String

    ''' <summary>
    ''' Not linked to GasRequestCore1 or any mapped column; the value exists only on this instance.
    ''' </summary>
    Public Property Extra_MW_GasRequestStause As String

    Public Property Extra_OrginalPathFilePlan As String
 
    ''' <summary>
    ''' A string kept apart from the Decimal ModuleNo and MainModuleNo columns; nothing here
    ''' converts or copies between them.
    ''' </summary>
    Public Property Extra_RebuildGasModuleNo As String

End Class
