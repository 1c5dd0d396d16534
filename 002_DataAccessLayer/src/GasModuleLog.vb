' Maps one row of dbo.GasModuleLog to an object that LINQ to SQL can track, load and save, and
' keeps two kinds of state in step: scalar key columns and the object references built on them.
' Each column property is backed by a private field and, when its value really changes, raises
' PropertyChanging and then PropertyChanged so a DataContext can track the edit. Seven
' single-valued associations pair a key field with an EntityRef; setting the reference writes the
' key and updates the other side's GasModuleLogs collection. Two child collections call attach and
' detach handlers that point each child back at this row.
Option Strict On
Option Explicit On


Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
''' <summary>
''' The Table attribute binds the class to dbo.GasModuleLog, and the Column and Association
''' attributes below tell LINQ to SQL which private field backs each mapped member.
''' </summary>
<Table(Name:="dbo.GasModuleLog")>  _
Public Class GasModuleLog
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so no new argument object is made per change. Listeners therefore learn only that some
    ''' property is about to change, not which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _GasRequestCoreLog As System.Nullable(Of Decimal)

    Private _GasModule As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This key column is NOT NULL, so it is a plain Int16 rather than a Nullable. Zero is its
    ''' default until a value is set.
    ''' </summary>
    Private _MW_GasModuleStep As System.Int16

    ''' <summary>
    ''' Date-like columns such as this one are stored as text, so no date parsing or validation
    ''' happens here.
    ''' </summary>
    Private _LogDateTime As String

    Private _IP As String

    Private _GasTariff As System.Nullable(Of Decimal)

    Private _FinalPayValue As System.Nullable(Of Integer)

    Private _BI_GasReport As System.Nullable(Of Short)

    Private _ReportComment As String

    Private _FileUrl As String

    Private _BI_GasResponseType As System.Int16

    Private _ResponseDateTime As String

    Private _DateConfirmFishOwner As String

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _FileTitle As String

    Private _MemberComment As String

    Private _MW_GasMemberType As System.Int16

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _ParentID As System.Nullable(Of Decimal)

    Private _ModuleHistoryChnage As System.Nullable(Of Decimal)

    Private _NextVisitDate As String

    ''' <summary>
    ''' This is the only date column held as a real Date. NextVisitDate beside it is a ten-character
    ''' string.
    ''' </summary>
    Private _NextVisitDateEng As System.Nullable(Of Date)

    Private _DEMIS_ENIS_ID As System.Nullable(Of Long)

    Private _FileExtraUrl As String

    ''' <summary>
    ''' These child collections hold rows whose GasModuleLog column refers back to this row's ID.
    ''' </summary>
    Private _GasModuleForSanads As EntitySet(Of GasModuleForSanad)

    Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)

    ''' <summary>
    ''' Each EntityRef holds the loaded or assigned parent object for a key field of the same base
    ''' name. The key field and the reference must agree, and the setters below enforce that.
    ''' </summary>
    Private _GasRequestCoreLog1 As EntityRef(Of GasRequestCoreLog)

    Private _GasTariff1 As EntityRef(Of GasTariff)

    Private _BI_GasReport1 As EntityRef(Of BI_GasReport)

    Private _BI_GasResponseType1 As EntityRef(Of BI_GasResponseType)

    Private _MW_GasModuleStep1 As EntityRef(Of MW_GasModuleStep)

    Private _GasModule1 As EntityRef(Of GasModule)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' The constructor must run before any property is used, because every association getter and
    ''' setter reads the fields it creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' The two delegates make the collection call back here whenever an item is added or
        ' removed, so the child's reference to this row is kept in step.
        Me._GasModuleForSanads = New EntitySet(Of GasModuleForSanad)(AddressOf Me.attach_GasModuleForSanads, AddressOf Me.detach_GasModuleForSanads)
        Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
        ' A new EntityRef starts with no loaded or assigned value. The first assignment through an
        ' association property therefore always passes that setter's guard, even when the value is
        ' Nothing.
        Me._GasRequestCoreLog1 = New EntityRef(Of GasRequestCoreLog)()
        Me._GasTariff1 = New EntityRef(Of GasTariff)()
        Me._BI_GasReport1 = New EntityRef(Of BI_GasReport)()
        Me._BI_GasResponseType1 = New EntityRef(Of BI_GasResponseType)()
        Me._MW_GasModuleStep1 = New EntityRef(Of MW_GasModuleStep)()
        Me._GasModule1 = New EntityRef(Of GasModule)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub

    ''' <summary>
    ''' The database fills this identity value. AutoSync OnInsert copies the generated number back
    ''' into _ID after SubmitChanges inserts the row, so ID stays at its default until then.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Events are raised only on a real change. Assigning the same value is a no-op and
            ' does not mark the entity as modified.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This is a nullable foreign key whose matching object is exposed as GasRequestCoreLog1.
    ''' Nothing here means no related row.
    ''' </summary>
    <Column(Storage:="_GasRequestCoreLog", DbType:="Decimal(36,0)")>  _
    Public Property GasRequestCoreLog() As System.Nullable(Of Decimal)
        Get
            Return Me._GasRequestCoreLog
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so setting Nothing over Nothing
            ' raises no events.
            If ((Me._GasRequestCoreLog.Equals(value) = false)  _
                        = true) Then
                ' Once the GasRequestCoreLog1 reference has been loaded or assigned, the raw key
                ' can no longer be changed here; setting a different value throws. After that
                ' point, change the relation through GasRequestCoreLog1 instead.
                If Me._GasRequestCoreLog1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._GasRequestCoreLog = value
                Me.SendPropertyChanged("GasRequestCoreLog")
            End If

        End Set
    End Property

    <Column(Storage:="_GasModule", DbType:="Decimal(36,0)")>  _
    Public Property GasModule() As System.Nullable(Of Decimal)
        Get
            Return Me._GasModule
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If ((Me._GasModule.Equals(value) = false)  _
                        = true) Then
                If Me._GasModule1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._GasModule = value
                Me.SendPropertyChanged("GasModule")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This key is NOT NULL, so it compares with = instead of Nullable Equals. Like the nullable
    ''' keys, it is locked once MW_GasModuleStep1 has a loaded or assigned value.
    ''' </summary>
    <Column(Storage:="_MW_GasModuleStep", DbType:="SmallInt NOT NULL")>  _
    Public Property MW_GasModuleStep() As System.Int16
        Get
            Return Me._MW_GasModuleStep
        End Get
        Set(ByVal value As System.Int16)
            If ((Me._MW_GasModuleStep = value)  _
                        = false) Then
                If Me._MW_GasModuleStep1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_GasModuleStep = value
                Me.SendPropertyChanged("MW_GasModuleStep")
            End If

        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False marks the column as required, but the setter does not check for Nothing. A
    ''' missing value shows up only when the database rejects it on save.
    ''' </summary>
    <Column(Storage:="_LogDateTime", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
    Public Property LogDateTime() As String
        Get
            Return Me._LogDateTime
        End Get
        Set(ByVal value As String)
            ' String.Equals compares ordinally and case-sensitively, and Nothing is not equal to
            ' an empty string. Changing only letter case, or switching between Nothing and an
            ' empty string, counts as a change.
            If (String.Equals(Me._LogDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._LogDateTime = value
                Me.SendPropertyChanged("LogDateTime")
            End If

        End Set
    End Property

    <Column(Storage:="_IP", DbType:="NVarChar(250)")>  _
    Public Property IP() As String
        Get
            Return Me._IP
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IP, value) = false) Then
                Me.SendPropertyChanging
                Me._IP = value
                Me.SendPropertyChanged("IP")
            End If

        End Set
    End Property

    <Column(Storage:="_GasTariff", DbType:="Decimal(36,0)")>  _
    Public Property GasTariff() As System.Nullable(Of Decimal)
        Get
            Return Me._GasTariff
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If ((Me._GasTariff.Equals(value) = false)  _
                        = true) Then
                If Me._GasTariff1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._GasTariff = value
                Me.SendPropertyChanged("GasTariff")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This is a plain nullable Int with no association, so the setter has no foreign-key check.
    ''' </summary>
    <Column(Storage:="_FinalPayValue", DbType:="Int")>  _
    Public Property FinalPayValue() As System.Nullable(Of Integer)
        Get
            Return Me._FinalPayValue
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If ((Me._FinalPayValue.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._FinalPayValue = value
                Me.SendPropertyChanged("FinalPayValue")
            End If

        End Set
    End Property

    <Column(Storage:="_BI_GasReport", DbType:="SmallInt")>  _
    Public Property BI_GasReport() As System.Nullable(Of Short)
        Get
            Return Me._BI_GasReport
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If ((Me._BI_GasReport.Equals(value) = false)  _
                        = true) Then
                If Me._BI_GasReport1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_GasReport = value
                Me.SendPropertyChanged("BI_GasReport")
            End If

        End Set
    End Property

    <Column(Storage:="_ReportComment", DbType:="NVarChar(MAX)")>  _
    Public Property ReportComment() As String
        Get
            Return Me._ReportComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ReportComment, value) = false) Then
                Me.SendPropertyChanging
                Me._ReportComment = value
                Me.SendPropertyChanged("ReportComment")
            End If

        End Set
    End Property

    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FileUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This is a NOT NULL key paired with BI_GasResponseType1. The same lock applies: once that
    ''' reference is loaded or assigned, a different value throws
    ''' ForeignKeyReferenceAlreadyHasValueException.
    ''' </summary>
    <Column(Storage:="_BI_GasResponseType", DbType:="SmallInt NOT NULL")>  _
    Public Property BI_GasResponseType() As System.Int16
        Get
            Return Me._BI_GasResponseType
        End Get
        Set(ByVal value As System.Int16)
            If ((Me._BI_GasResponseType = value)  _
                        = false) Then
                If Me._BI_GasResponseType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_GasResponseType = value
                Me.SendPropertyChanged("BI_GasResponseType")
            End If

        End Set
    End Property

    <Column(Storage:="_ResponseDateTime", DbType:="NVarChar(250)")>  _
    Public Property ResponseDateTime() As String
        Get
            Return Me._ResponseDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ResponseDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ResponseDateTime = value
                Me.SendPropertyChanged("ResponseDateTime")
            End If

        End Set
    End Property

    <Column(Storage:="_DateConfirmFishOwner", DbType:="NVarChar(250)")>  _
    Public Property DateConfirmFishOwner() As String
        Get
            Return Me._DateConfirmFishOwner
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DateConfirmFishOwner, value) = false) Then
                Me.SendPropertyChanging
                Me._DateConfirmFishOwner = value
                Me.SendPropertyChanged("DateConfirmFishOwner")
            End If

        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If ((Me._MemberCore.Equals(value) = false)  _
                        = true) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If

        End Set
    End Property

    <Column(Storage:="_FileTitle", DbType:="NVarChar(250)")>  _
    Public Property FileTitle() As String
        Get
            Return Me._FileTitle
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FileTitle, value) = false) Then
                Me.SendPropertyChanging
                Me._FileTitle = value
                Me.SendPropertyChanged("FileTitle")
            End If

        End Set
    End Property

    <Column(Storage:="_MemberComment", DbType:="NVarChar(MAX)")>  _
    Public Property MemberComment() As String
        Get
            Return Me._MemberComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MemberComment, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberComment = value
                Me.SendPropertyChanged("MemberComment")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This NOT NULL column has no matching association field in the class, so it can be changed at
    ''' any time without the foreign-key lock.
    ''' </summary>
    <Column(Storage:="_MW_GasMemberType", DbType:="SmallInt NOT NULL")>  _
    Public Property MW_GasMemberType() As System.Int16
        Get
            Return Me._MW_GasMemberType
        End Get
        Set(ByVal value As System.Int16)
            If ((Me._MW_GasMemberType = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._MW_GasMemberType = value
                Me.SendPropertyChanged("MW_GasMemberType")
            End If

        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If ((Me._Modifier.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If

        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-width. SQL Server pads shorter values with spaces, so a value read back
    ''' can differ from the value written under the ordinal String.Equals in the setter.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If

        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If ((Me._Creator.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This is required, like LogDateTime, but fixed at ten characters. Longer strings are not cut
    ''' here and fail only when the row is saved.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If

        End Set
    End Property

    ''' <summary>
    ''' ParentID and ModuleHistoryChnage hold decimal ids but have no association in this class, so
    ''' they are never locked or written by an association setter.
    ''' </summary>
    <Column(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
    Public Property ParentID() As System.Nullable(Of Decimal)
        Get
            Return Me._ParentID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If ((Me._ParentID.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._ParentID = value
                Me.SendPropertyChanged("ParentID")
            End If

        End Set
    End Property

    <Column(Storage:="_ModuleHistoryChnage", DbType:="Decimal(36,0)")>  _
    Public Property ModuleHistoryChnage() As System.Nullable(Of Decimal)
        Get
            Return Me._ModuleHistoryChnage
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If ((Me._ModuleHistoryChnage.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._ModuleHistoryChnage = value
                Me.SendPropertyChanged("ModuleHistoryChnage")
            End If

        End Set
    End Property

    <Column(Storage:="_NextVisitDate", DbType:="NChar(10)")>  _
    Public Property NextVisitDate() As String
        Get
            Return Me._NextVisitDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NextVisitDate, value) = false) Then
                Me.SendPropertyChanging
                Me._NextVisitDate = value
                Me.SendPropertyChanged("NextVisitDate")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Date) Equals compares the full DateTime value, so a change in the time part
    ''' alone raises the change events.
    ''' </summary>
    <Column(Storage:="_NextVisitDateEng", DbType:="Date")>  _
    Public Property NextVisitDateEng() As System.Nullable(Of Date)
        Get
            Return Me._NextVisitDateEng
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If ((Me._NextVisitDateEng.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._NextVisitDateEng = value
                Me.SendPropertyChanged("NextVisitDateEng")
            End If

        End Set
    End Property

    <Column(Storage:="_DEMIS_ENIS_ID", DbType:="BigInt")>  _
    Public Property DEMIS_ENIS_ID() As System.Nullable(Of Long)
        Get
            Return Me._DEMIS_ENIS_ID
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If ((Me._DEMIS_ENIS_ID.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._DEMIS_ENIS_ID = value
                Me.SendPropertyChanged("DEMIS_ENIS_ID")
            End If

        End Set
    End Property

    <Column(Storage:="_FileExtraUrl", DbType:="NVarChar(250)")>  _
    Public Property FileExtraUrl() As String
        Get
            Return Me._FileExtraUrl
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FileExtraUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._FileExtraUrl = value
                Me.SendPropertyChanged("FileExtraUrl")
            End If

        End Set
    End Property

    ''' <summary>
    ''' ThisKey ID and OtherKey GasModuleLog state that each child row's GasModuleLog column holds
    ''' this row's ID.
    ''' </summary>
    <Association(Name:="GasModuleLog_GasModuleForSanad", Storage:="_GasModuleForSanads", ThisKey:="ID", OtherKey:="GasModuleLog")>  _
    Public Property GasModuleForSanads() As EntitySet(Of GasModuleForSanad)
        Get
            Return Me._GasModuleForSanads
        End Get
        Set(ByVal value As EntitySet(Of GasModuleForSanad))
            ' Assign copies the given items into the existing EntitySet instead of replacing the
            ' field. The attach and detach callbacks stay wired, and the getter keeps returning
            ' the same instance.
            Me._GasModuleForSanads.Assign(value)
        End Set
    End Property

    <Association(Name:="GasModuleLog_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="GasModuleLog")>  _
    Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
        Get
            Return Me._MemberCoreActivitySanads
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreActivitySanad))
            Me._MemberCoreActivitySanads.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this row as the child side. The GasRequestCoreLog column is the key, and
    ''' GasRequestCoreLog1 is the parent object, whose GasModuleLogs collection should list this
    ''' row.
    ''' </summary>
    <Association(Name:="GasRequestCoreLog_GasModuleLog", Storage:="_GasRequestCoreLog1", ThisKey:="GasRequestCoreLog", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasRequestCoreLog1() As GasRequestCoreLog
        Get
            Return Me._GasRequestCoreLog1.Entity
        End Get
        Set(ByVal value As GasRequestCoreLog)
            Dim previousValue As GasRequestCoreLog = Me._GasRequestCoreLog1.Entity
            ' The OrElse branch lets the first assignment run even when both the old and the new
            ' value are Nothing. That marks the reference as assigned, which from then on locks
            ' the scalar GasRequestCoreLog setter.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasRequestCoreLog1.HasLoadedOrAssignedValue = false)) Then
                ' The change event is raised before any state is touched, so a tracking
                ' DataContext can record the old values first.
                Me.SendPropertyChanging
                ' The old parent is unlinked before the new one is set. The reference is cleared
                ' before calling Remove, so any call back into this setter from the old parent's
                ' collection finds the reference already empty and assigned, and does nothing.
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._GasRequestCoreLog1.Entity = Nothing
                    previousValue.GasModuleLogs.Remove(Me)
                End If
                ' The new parent is set before it is added to that parent's GasModuleLogs, so a
                ' call back from Add finds the same object already assigned and exits at the
                ' guard.
                Me._GasRequestCoreLog1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasModuleLogs.Add(Me)
                    ' The key field is written directly, bypassing the scalar setter's lock and
                    ' its events, so only "GasRequestCoreLog1" is reported as changed. For
                    ' example, assigning a parent whose ID is 42 leaves GasRequestCoreLog as 42.
                    Me._GasRequestCoreLog = value.ID
                Else
                    ' Clearing the reference sets the key to an empty Nullable, so the row is
                    ' saved with a NULL GasRequestCoreLog.
                    Me._GasRequestCoreLog = New System.Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("GasRequestCoreLog1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This follows the same pattern as GasRequestCoreLog1. Assigning a tariff copies its ID into
    ''' the GasTariff key and adds this row to that tariff's GasModuleLogs; assigning Nothing
    ''' removes it and nulls the key.
    ''' </summary>
    <Association(Name:="GasTariff_GasModuleLog", Storage:="_GasTariff1", ThisKey:="GasTariff", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasTariff1() As GasTariff
        Get
            Return Me._GasTariff1.Entity
        End Get
        Set(ByVal value As GasTariff)
            Dim previousValue As GasTariff = Me._GasTariff1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasTariff1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._GasTariff1.Entity = Nothing
                    previousValue.GasModuleLogs.Remove(Me)
                End If
                Me._GasTariff1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasModuleLogs.Add(Me)
                    Me._GasTariff = value.ID
                Else
                    Me._GasTariff = New System.Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("GasTariff1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' BI_GasReport's ID is a Short, matching the SmallInt column, so value.ID fits _BI_GasReport
    ''' without conversion.
    ''' </summary>
    <Association(Name:="BI_GasReport_GasModuleLog", Storage:="_BI_GasReport1", ThisKey:="BI_GasReport", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_GasReport1() As BI_GasReport
        Get
            Return Me._BI_GasReport1.Entity
        End Get
        Set(ByVal value As BI_GasReport)
            Dim previousValue As BI_GasReport = Me._BI_GasReport1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_GasReport1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_GasReport1.Entity = Nothing
                    previousValue.GasModuleLogs.Remove(Me)
                End If
                Me._BI_GasReport1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasModuleLogs.Add(Me)
                    Me._BI_GasReport = value.ID
                Else
                    ' The key is nullable here, so clearing the reference stores NULL rather than
                    ' zero.
                    Me._BI_GasReport = New System.Nullable(Of Short)()
                End If
                Me.SendPropertyChanged("BI_GasReport1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This pairs with the NOT NULL BI_GasResponseType column, so the key cannot be emptied when
    ''' the reference is cleared.
    ''' </summary>
    <Association(Name:="BI_GasResponseType_GasModuleLog", Storage:="_BI_GasResponseType1", ThisKey:="BI_GasResponseType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_GasResponseType1() As BI_GasResponseType
        Get
            Return Me._BI_GasResponseType1.Entity
        End Get
        Set(ByVal value As BI_GasResponseType)
            Dim previousValue As BI_GasResponseType = Me._BI_GasResponseType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_GasResponseType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_GasResponseType1.Entity = Nothing
                    previousValue.GasModuleLogs.Remove(Me)
                End If
                Me._BI_GasResponseType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasModuleLogs.Add(Me)
                    Me._BI_GasResponseType = value.ID
                Else
                    ' With no parent, the key falls back to zero rather than NULL. The saved row
                    ' then points at ID 0.
                    Me._BI_GasResponseType = CType(0,Short)
                End If
                Me.SendPropertyChanged("BI_GasResponseType1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This has the same shape as BI_GasResponseType1. MW_GasModuleStep is NOT NULL, so the
    ''' reference setter can leave the key as zero but never as NULL.
    ''' </summary>
    <Association(Name:="MW_GasModuleStep_GasModuleLog", Storage:="_MW_GasModuleStep1", ThisKey:="MW_GasModuleStep", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_GasModuleStep1() As MW_GasModuleStep
        Get
            Return Me._MW_GasModuleStep1.Entity
        End Get
        Set(ByVal value As MW_GasModuleStep)
            Dim previousValue As MW_GasModuleStep = Me._MW_GasModuleStep1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_GasModuleStep1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_GasModuleStep1.Entity = Nothing
                    previousValue.GasModuleLogs.Remove(Me)
                End If
                Me._MW_GasModuleStep1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasModuleLogs.Add(Me)
                    Me._MW_GasModuleStep = value.ID
                Else
                    ' For example, setting MW_GasModuleStep1 to Nothing after it held a step with
                    ' ID 3 removes this row from that step's GasModuleLogs and changes
                    ' MW_GasModuleStep from 3 to 0.
                    Me._MW_GasModuleStep = CType(0,Short)
                End If
                Me.SendPropertyChanged("MW_GasModuleStep1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The GasModule key and GasModule1 are kept in step the same way. After GasModule1 is loaded
    ''' or assigned, the decimal GasModule property refuses different values.
    ''' </summary>
    <Association(Name:="GasModule_GasModuleLog", Storage:="_GasModule1", ThisKey:="GasModule", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasModule1() As GasModule
        Get
            Return Me._GasModule1.Entity
        End Get
        Set(ByVal value As GasModule)
            Dim previousValue As GasModule = Me._GasModule1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasModule1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._GasModule1.Entity = Nothing
                    previousValue.GasModuleLogs.Remove(Me)
                End If
                Me._GasModule1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasModuleLogs.Add(Me)
                    Me._GasModule = value.ID
                Else
                    Me._GasModule = New System.Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("GasModule1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This is the last single-valued association. Assigning a MemberCore copies its ID into the
    ''' nullable MemberCore key and lists this row in its GasModuleLogs.
    ''' </summary>
    <Association(Name:="MemberCore_GasModuleLog", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.GasModuleLogs.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasModuleLogs.Add(Me)
                    ' Only "MemberCore1" is reported as changed below, even though the MemberCore
                    ' key value also changes here.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = New System.Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Events are raised only through SendPropertyChanging and SendPropertyChanged. Every setter
    ''' calls the changing one before writing its field and the changed one after.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the hidden backing field of the PropertyChanging event. Checking it
    ''' for Nothing skips raising the event when there are no handlers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Unlike the changing event, this one carries the property name the setter passed in, so
    ''' listeners know which member changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' This is called by _GasModuleForSanads when an item is added. It raises PropertyChanging on
    ''' this row because the collection is about to change.
    ''' </summary>
    Private Sub attach_GasModuleForSanads(ByVal entity As GasModuleForSanad)
        Me.SendPropertyChanging
        ' Pointing the child's GasModuleLog1 reference at this row makes that child's own setter
        ' write its key, so it is saved with this row's ID.
        entity.GasModuleLog1 = Me
    End Sub

    ''' <summary>
    ''' This runs when an item leaves the collection. Setting the child's reference to Nothing lets
    ''' its own setter clear the key that tied it to this row.
    ''' </summary>
    Private Sub detach_GasModuleForSanads(ByVal entity As GasModuleForSanad)
        Me.SendPropertyChanging
        entity.GasModuleLog1 = Nothing
    End Sub

    ''' <summary>
    ''' This mirrors attach_GasModuleForSanads for MemberCoreActivitySanads. Adding an item to that
    ''' collection links it back to this row through its GasModuleLog1 property.
    ''' </summary>
    Private Sub attach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
        Me.SendPropertyChanging
        entity.GasModuleLog1 = Me
    End Sub

    ''' <summary>
    ''' Removing an item from MemberCoreActivitySanads ends up here and clears that item's
    ''' GasModuleLog1 reference.
    ''' </summary>
    Private Sub detach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
        Me.SendPropertyChanging
        entity.GasModuleLog1 = Nothing
    End Sub

End Class
