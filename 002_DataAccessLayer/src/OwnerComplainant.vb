' Maps rows of the dbo.OwnerComplainant table to objects for LINQ to SQL, using Column and
' Association attributes on the properties. Each scalar setter compares the old and new values.
' Only when they differ does it raise PropertyChanging before storing and PropertyChanged after,
' so a change-tracking context can see the edit. Eight key columns are each paired with an
' EntityRef navigation property. Setting a navigation property rewrites its key and moves this
' object between the parents' OwnerComplainants collections, while setting the key directly is
' refused once the reference is loaded or assigned. Seven EntitySet collections hold child rows
' and call attach and detach methods that point each child back here.
Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Table(Name:="dbo.OwnerComplainant")>  _
Partial Public Class OwnerComplainant
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One instance is shared by all objects and reused for every PropertyChanging raise, so no
    ''' event-args object is allocated per change and SendPropertyChanging needs no property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing value of the primary key. A new object holds the Decimal default of zero until an
    ''' insert is submitted and the database-assigned value is read back.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Raw key of the related OwnerRegisterInfo row, kept in step with _OwnerRegisterInfo1. The
    ''' navigation setter sets it to Nothing when the reference is cleared.
    ''' </summary>
    Private _OwnerRegisterInfo As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Key for _MW_MemberCoreType1, and the next field is the key for _MW_PostComplainant1. Both
    ''' are nullable SmallInt values written either by their own setters or by the matching
    ''' navigation setter.
    ''' </summary>
    Private _MW_MemberCoreType As System.Nullable(Of Short)
    
    Private _MW_PostComplainant As System.Nullable(Of Short)
    
    Private _FirstName As String
    
    Private _LastName As String
    
    Private _Mobile As String
    
    Private _PhoneNumber As String
    
    Private _NationalCode As String
    
    Private _AddressComplainant As String
    
    Private _ComplainantComment As String
    
    Private _ViolationDate As String
    
    Private _ViolationPlace As String
    
    Private _ComplainantDateTime As String
    
    Private _FileUrl As String
    
    ''' <summary>
    ''' Key paired with _MemberCore1. It is Decimal(36,0) like the ID columns it refers to.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _ESNo As String
    
    Private _LicNo As String
    
    Private _ReasonForViolation As String
    
    ''' <summary>
    ''' Plain nullable integers with no EntityRef partner in this class, so their setters skip the
    ''' foreign-key check.
    ''' </summary>
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    ''' <summary>
    ''' Keys for _MW_ComplainantType1 and _MW_ComplainantStatuse1.
    ''' </summary>
    Private _MW_ComplainantType As System.Nullable(Of Short)
    
    Private _MW_ComplainantStatuse As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Another plain nullable integer. No association here uses it, so its setter never throws.
    ''' </summary>
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _PostalCode As String
    
    Private _AdminComment As String
    
    Private _MW_OwnerComplainantType As System.Nullable(Of Short)
    
    Private _DocNo As String
    
    Private _RegMainPlak As String
    
    Private _RegSubPlak As String
    
    Private _BlockNo As String
    
    Private _MunRegNo As String
    
    Private _PostalCodeProject As String
    
    Private _AddressProject As String
    
    Private _NID As String
    
    ''' <summary>
    ''' Key paired with _OwnerRequestAgent1.
    ''' </summary>
    Private _OwnerRequestAgent As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Child collections built once in the constructor and never reassigned. Each holds rows whose
    ''' OwnerComplainant column equals this object's ID, per the Association attributes on the
    ''' matching properties.
    ''' </summary>
    Private _OwnerWitnessComplainants As EntitySet(Of OwnerWitnessComplainant)
    
    Private _ComplainantMemberCoreCollections As EntitySet(Of ComplainantMemberCoreCollection)
    
    Private _MemberCoreProclamations As EntitySet(Of MemberCoreProclamation)
    
    Private _OwnerComplainantProclamtions As EntitySet(Of OwnerComplainantProclamtion)
    
    Private _MemberCoreSessionCourts As EntitySet(Of MemberCoreSessionCourt)
    
    Private _MemberCoreSessionCourtHistories As EntitySet(Of MemberCoreSessionCourtHistory)
    
    Private _MemberCoreSessionCourtMemberCoreCollections As EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)
    
    ''' <summary>
    ''' Single references to parent rows. Each backs a navigation property and mirrors one nullable
    ''' key field above, for example _MW_ComplainantStatuse1 with _MW_ComplainantStatuse.
    ''' </summary>
    Private _MW_ComplainantStatuse1 As EntityRef(Of MW_ComplainantStatuse)
    
    Private _MW_ComplainantType1 As EntityRef(Of MW_ComplainantType)
    
    Private _MW_MemberCoreType1 As EntityRef(Of MW_MemberCoreType)
    
    Private _MW_OwnerComplainantType1 As EntityRef(Of MW_OwnerComplainantType)
    
    Private _MW_PostComplainant1 As EntityRef(Of MW_PostComplainant)
    
    Private _OwnerRegisterInfo1 As EntityRef(Of OwnerRegisterInfo)
    
    Private _OwnerRequestAgent1 As EntityRef(Of OwnerRequestAgent)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' Creates every association holder before any property runs, because the getters and setters
    ''' use these fields without null checks.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Passing the attach and detach methods makes the set call them when an entity is added or
        ' removed. That is how a child's OwnerComplainant1 follows its membership in the
        ' collection.
        Me._OwnerWitnessComplainants = New EntitySet(Of OwnerWitnessComplainant)(AddressOf Me.attach_OwnerWitnessComplainants, AddressOf Me.detach_OwnerWitnessComplainants)
        Me._ComplainantMemberCoreCollections = New EntitySet(Of ComplainantMemberCoreCollection)(AddressOf Me.attach_ComplainantMemberCoreCollections, AddressOf Me.detach_ComplainantMemberCoreCollections)
        Me._MemberCoreProclamations = New EntitySet(Of MemberCoreProclamation)(AddressOf Me.attach_MemberCoreProclamations, AddressOf Me.detach_MemberCoreProclamations)
        Me._OwnerComplainantProclamtions = New EntitySet(Of OwnerComplainantProclamtion)(AddressOf Me.attach_OwnerComplainantProclamtions, AddressOf Me.detach_OwnerComplainantProclamtions)
        Me._MemberCoreSessionCourts = New EntitySet(Of MemberCoreSessionCourt)(AddressOf Me.attach_MemberCoreSessionCourts, AddressOf Me.detach_MemberCoreSessionCourts)
        Me._MemberCoreSessionCourtHistories = New EntitySet(Of MemberCoreSessionCourtHistory)(AddressOf Me.attach_MemberCoreSessionCourtHistories, AddressOf Me.detach_MemberCoreSessionCourtHistories)
        Me._MemberCoreSessionCourtMemberCoreCollections = New EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)(AddressOf Me.attach_MemberCoreSessionCourtMemberCoreCollections, AddressOf Me.detach_MemberCoreSessionCourtMemberCoreCollections)
        ' A new EntityRef has no entity and HasLoadedOrAssignedValue is False. The scalar key
        ' setters therefore accept changes until a reference is loaded or assigned.
        Me._MW_ComplainantStatuse1 = New EntityRef(Of MW_ComplainantStatuse)()
        Me._MW_ComplainantType1 = New EntityRef(Of MW_ComplainantType)()
        Me._MW_MemberCoreType1 = New EntityRef(Of MW_MemberCoreType)()
        Me._MW_OwnerComplainantType1 = New EntityRef(Of MW_OwnerComplainantType)()
        Me._MW_PostComplainant1 = New EntityRef(Of MW_PostComplainant)()
        Me._OwnerRegisterInfo1 = New EntityRef(Of OwnerRegisterInfo)()
        Me._OwnerRequestAgent1 = New EntityRef(Of OwnerRequestAgent)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated with AutoSync OnInsert has the context leave ID out of the insert and copy the
    ''' database-assigned value back into _ID afterwards. Decimal(36,0) holds whole numbers only.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Uses Decimal equality, so assigning the current value (for example 12 over 12)
            ' raises no events and records no change.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Key column of the OwnerRegisterInfo1 association. Change it here only while no
    ''' OwnerRegisterInfo1 entity is loaded or assigned; otherwise assign OwnerRegisterInfo1, which
    ''' updates this key itself.
    ''' </summary>
    <Column(Storage:="_OwnerRegisterInfo", DbType:="Decimal(36,0)")>  _
    Public Property OwnerRegisterInfo() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerRegisterInfo
        End Get
        Set
            ' Nullable Equals treats two Nothings as equal and Nothing against a value as
            ' different. Going from Nothing to 7, or from 7 to Nothing, both count as changes.
            If (Me._OwnerRegisterInfo.Equals(value) = false) Then
                ' Once the reference is loaded or assigned, changing only the key would leave the
                ' key and the entity naming different rows. Throwing keeps the two consistent.
                If Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' PropertyChanging must come before the store so a listener can capture the old
                ' state before it is overwritten.
                Me.SendPropertyChanging
                Me._OwnerRegisterInfo = value
                Me.SendPropertyChanged("OwnerRegisterInfo")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_MemberCoreType", DbType:="SmallInt")>  _
    Public Property MW_MemberCoreType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreType
        End Get
        Set
            ' Same guard as OwnerRegisterInfo: a change from 1 to 2 is refused with an exception
            ' when _MW_MemberCoreType1 already holds a loaded or assigned entity.
            If (Me._MW_MemberCoreType.Equals(value) = false) Then
                If Me._MW_MemberCoreType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCoreType = value
                Me.SendPropertyChanged("MW_MemberCoreType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_PostComplainant", DbType:="SmallInt")>  _
    Public Property MW_PostComplainant() As System.Nullable(Of Short)
        Get
            Return Me._MW_PostComplainant
        End Get
        Set
            ' Assigning the same value again, such as 3 over 3, returns without raising events or
            ' checking the reference.
            If (Me._MW_PostComplainant.Equals(value) = false) Then
                If Me._MW_PostComplainant1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_PostComplainant = value
                Me.SendPropertyChanged("MW_PostComplainant")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(250) describes the column only. The setter does not check length, so a longer
    ''' string is accepted here.
    ''' </summary>
    <Column(Storage:="_FirstName", DbType:="NVarChar(250)")>  _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' Nothing to Nothing is no change, while Nothing to any string, or "Ali" to "ali", is
            ' a change.
            If (String.Equals(Me._FirstName, value) = false) Then
                Me.SendPropertyChanging
                Me._FirstName = value
                Me.SendPropertyChanged("FirstName")
            End If
        End Set
    End Property
    
    <Column(Storage:="_LastName", DbType:="NVarChar(250)")>  _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set
            If (String.Equals(Me._LastName, value) = false) Then
                Me.SendPropertyChanging
                Me._LastName = value
                Me.SendPropertyChanged("LastName")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Mobile", DbType:="NVarChar(250)")>  _
    Public Property Mobile() As String
        Get
            Return Me._Mobile
        End Get
        Set
            If (String.Equals(Me._Mobile, value) = false) Then
                Me.SendPropertyChanging
                Me._Mobile = value
                Me.SendPropertyChanged("Mobile")
            End If
        End Set
    End Property
    
    <Column(Storage:="_PhoneNumber", DbType:="NVarChar(250)")>  _
    Public Property PhoneNumber() As String
        Get
            Return Me._PhoneNumber
        End Get
        Set
            If (String.Equals(Me._PhoneNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._PhoneNumber = value
                Me.SendPropertyChanged("PhoneNumber")
            End If
        End Set
    End Property
    
    <Column(Storage:="_NationalCode", DbType:="NVarChar(250)")>  _
    Public Property NationalCode() As String
        Get
            Return Me._NationalCode
        End Get
        Set
            If (String.Equals(Me._NationalCode, value) = false) Then
                Me.SendPropertyChanging
                Me._NationalCode = value
                Me.SendPropertyChanged("NationalCode")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The wider NVarChar(2500) column applies only on the database side; the setter works like the
    ''' shorter text properties.
    ''' </summary>
    <Column(Storage:="_AddressComplainant", DbType:="NVarChar(2500)")>  _
    Public Property AddressComplainant() As String
        Get
            Return Me._AddressComplainant
        End Get
        Set
            If (String.Equals(Me._AddressComplainant, value) = false) Then
                Me.SendPropertyChanging
                Me._AddressComplainant = value
                Me.SendPropertyChanged("AddressComplainant")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ComplainantComment", DbType:="NVarChar(4000)")>  _
    Public Property ComplainantComment() As String
        Get
            Return Me._ComplainantComment
        End Get
        Set
            If (String.Equals(Me._ComplainantComment, value) = false) Then
                Me.SendPropertyChanging
                Me._ComplainantComment = value
                Me.SendPropertyChanged("ComplainantComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed-length text rather than a date type, so no date check happens in this setter.
    ''' </summary>
    <Column(Storage:="_ViolationDate", DbType:="NChar(10)")>  _
    Public Property ViolationDate() As String
        Get
            Return Me._ViolationDate
        End Get
        Set
            ' The column pads shorter values with spaces, which come back on reading. A value read
            ' as "12" followed by eight spaces differs from "12" under this ordinal test, so
            ' reassigning the unpadded text still raises events.
            If (String.Equals(Me._ViolationDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ViolationDate = value
                Me.SendPropertyChanged("ViolationDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ViolationPlace", DbType:="NVarChar(250)")>  _
    Public Property ViolationPlace() As String
        Get
            Return Me._ViolationPlace
        End Get
        Set
            If (String.Equals(Me._ViolationPlace, value) = false) Then
                Me.SendPropertyChanging
                Me._ViolationPlace = value
                Me.SendPropertyChanged("ViolationPlace")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed 16 characters, stored as text like the other date-named columns, with the same padding
    ''' behaviour on read.
    ''' </summary>
    <Column(Storage:="_ComplainantDateTime", DbType:="NChar(16)")>  _
    Public Property ComplainantDateTime() As String
        Get
            Return Me._ComplainantDateTime
        End Get
        Set
            If (String.Equals(Me._ComplainantDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ComplainantDateTime = value
                Me.SendPropertyChanged("ComplainantDateTime")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set
            If (String.Equals(Me._FileUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Key column of the MemberCore1 association, holding the related row's ID.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            ' Going from Nothing to 15 counts as a change. It then throws if MemberCore1 is loaded
            ' or assigned, even when that entity's ID is also 15.
            If (Me._MemberCore.Equals(value) = false) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ESNo", DbType:="NVarChar(250)")>  _
    Public Property ESNo() As String
        Get
            Return Me._ESNo
        End Get
        Set
            If (String.Equals(Me._ESNo, value) = false) Then
                Me.SendPropertyChanging
                Me._ESNo = value
                Me.SendPropertyChanged("ESNo")
            End If
        End Set
    End Property
    
    <Column(Storage:="_LicNo", DbType:="NVarChar(250)")>  _
    Public Property LicNo() As String
        Get
            Return Me._LicNo
        End Get
        Set
            If (String.Equals(Me._LicNo, value) = false) Then
                Me.SendPropertyChanging
                Me._LicNo = value
                Me.SendPropertyChanged("LicNo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(4000) text, compared and stored like the other strings.
    ''' </summary>
    <Column(Storage:="_ReasonForViolation", DbType:="NVarChar(4000)")>  _
    Public Property ReasonForViolation() As String
        Get
            Return Me._ReasonForViolation
        End Get
        Set
            If (String.Equals(Me._ReasonForViolation, value) = false) Then
                Me.SendPropertyChanging
                Me._ReasonForViolation = value
                Me.SendPropertyChanged("ReasonForViolation")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Int with no association, so unlike the key properties there is no reference check
    ''' before the store.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")>  _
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
    ''' NChar(10) text, padded by the column like ViolationDate.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    ''' <summary>
    ''' Same shape as Modifier: a plain nullable integer with only the equality test.
    ''' </summary>
    <Column(Storage:="_Creator", DbType:="Int")>  _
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
    
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_MW_ComplainantType", DbType:="SmallInt")>  _
    Public Property MW_ComplainantType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ComplainantType
        End Get
        Set
            ' Refused once MW_ComplainantType1 is loaded or assigned. Assign that property instead
            ' to change the type.
            If (Me._MW_ComplainantType.Equals(value) = false) Then
                If Me._MW_ComplainantType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ComplainantType = value
                Me.SendPropertyChanged("MW_ComplainantType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_ComplainantStatuse", DbType:="SmallInt")>  _
    Public Property MW_ComplainantStatuse() As System.Nullable(Of Short)
        Get
            Return Me._MW_ComplainantStatuse
        End Get
        Set
            ' Refused once MW_ComplainantStatuse1 is loaded or assigned. Assigning
            ' MW_ComplainantStatuse1 updates this key without passing through this setter.
            If (Me._MW_ComplainantStatuse.Equals(value) = false) Then
                If Me._MW_ComplainantStatuse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ComplainantStatuse = value
                Me.SendPropertyChanged("MW_ComplainantStatuse")
            End If
        End Set
    End Property
    
    <Column(Storage:="_BI_City", DbType:="Int")>  _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set
            ' Only the equality test applies. Any integer, or Nothing, is stored as given.
            If (Me._BI_City.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10): a shorter postal code comes back padded to ten characters.
    ''' </summary>
    <Column(Storage:="_PostalCode", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_AdminComment", DbType:="NVarChar(2500)")>  _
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
    
    ''' <summary>
    ''' Key for MW_OwnerComplainantType1, with the same throw-when-referenced rule as the other
    ''' keys.
    ''' </summary>
    <Column(Storage:="_MW_OwnerComplainantType", DbType:="SmallInt")>  _
    Public Property MW_OwnerComplainantType() As System.Nullable(Of Short)
        Get
            Return Me._MW_OwnerComplainantType
        End Get
        Set
            ' Nothing to 4, or 4 to 5, counts as a change and reaches the reference check.
            If (Me._MW_OwnerComplainantType.Equals(value) = false) Then
                If Me._MW_OwnerComplainantType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_OwnerComplainantType = value
                Me.SendPropertyChanged("MW_OwnerComplainantType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_DocNo", DbType:="NVarChar(2500)")>  _
    Public Property DocNo() As String
        Get
            Return Me._DocNo
        End Get
        Set
            If (String.Equals(Me._DocNo, value) = false) Then
                Me.SendPropertyChanging
                Me._DocNo = value
                Me.SendPropertyChanged("DocNo")
            End If
        End Set
    End Property
    
    <Column(Storage:="_RegMainPlak", DbType:="NVarChar(250)")>  _
    Public Property RegMainPlak() As String
        Get
            Return Me._RegMainPlak
        End Get
        Set
            If (String.Equals(Me._RegMainPlak, value) = false) Then
                Me.SendPropertyChanging
                Me._RegMainPlak = value
                Me.SendPropertyChanged("RegMainPlak")
            End If
        End Set
    End Property
    
    <Column(Storage:="_RegSubPlak", DbType:="NVarChar(250)")>  _
    Public Property RegSubPlak() As String
        Get
            Return Me._RegSubPlak
        End Get
        Set
            If (String.Equals(Me._RegSubPlak, value) = false) Then
                Me.SendPropertyChanging
                Me._RegSubPlak = value
                Me.SendPropertyChanged("RegSubPlak")
            End If
        End Set
    End Property
    
    <Column(Storage:="_BlockNo", DbType:="NVarChar(250)")>  _
    Public Property BlockNo() As String
        Get
            Return Me._BlockNo
        End Get
        Set
            If (String.Equals(Me._BlockNo, value) = false) Then
                Me.SendPropertyChanging
                Me._BlockNo = value
                Me.SendPropertyChanged("BlockNo")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MunRegNo", DbType:="NVarChar(250)")>  _
    Public Property MunRegNo() As String
        Get
            Return Me._MunRegNo
        End Get
        Set
            If (String.Equals(Me._MunRegNo, value) = false) Then
                Me.SendPropertyChanging
                Me._MunRegNo = value
                Me.SendPropertyChanged("MunRegNo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed NChar(10) like PostalCode, so the same padding applies on read.
    ''' </summary>
    <Column(Storage:="_PostalCodeProject", DbType:="NChar(10)")>  _
    Public Property PostalCodeProject() As String
        Get
            Return Me._PostalCodeProject
        End Get
        Set
            If (String.Equals(Me._PostalCodeProject, value) = false) Then
                Me.SendPropertyChanging
                Me._PostalCodeProject = value
                Me.SendPropertyChanged("PostalCodeProject")
            End If
        End Set
    End Property
    
    <Column(Storage:="_AddressProject", DbType:="NVarChar(2500)")>  _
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
    
    <Column(Storage:="_NID", DbType:="NVarChar(250)")>  _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set
            If (String.Equals(Me._NID, value) = false) Then
                Me.SendPropertyChanging
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Key for OwnerRequestAgent1, Decimal(36,0) like the other row keys.
    ''' </summary>
    <Column(Storage:="_OwnerRequestAgent", DbType:="Decimal(36,0)")>  _
    Public Property OwnerRequestAgent() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerRequestAgent
        End Get
        Set
            ' The check runs only after a real change is detected, so assigning the same value
            ' never throws.
            If (Me._OwnerRequestAgent.Equals(value) = false) Then
                If Me._OwnerRequestAgent1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._OwnerRequestAgent = value
                Me.SendPropertyChanged("OwnerRequestAgent")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey ID with OtherKey OwnerComplainant: the set holds OwnerWitnessComplainant rows whose
    ''' OwnerComplainant column equals this object's ID.
    ''' </summary>
    <Association(Name:="OwnerComplainant_OwnerWitnessComplainant", Storage:="_OwnerWitnessComplainants", ThisKey:="ID", OtherKey:="OwnerComplainant")>  _
    Public Property OwnerWitnessComplainants() As EntitySet(Of OwnerWitnessComplainant)
        Get
            Return Me._OwnerWitnessComplainants
        End Get
        Set
            ' Assign fills the set created in the constructor instead of replacing the field, so
            ' the attach and detach callbacks stay hooked up.
            Me._OwnerWitnessComplainants.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Same key pairing as OwnerWitnessComplainants: ID here matches the OwnerComplainant column of
    ''' each ComplainantMemberCoreCollection row.
    ''' </summary>
    <Association(Name:="OwnerComplainant_ComplainantMemberCoreCollection", Storage:="_ComplainantMemberCoreCollections", ThisKey:="ID", OtherKey:="OwnerComplainant")>  _
    Public Property ComplainantMemberCoreCollections() As EntitySet(Of ComplainantMemberCoreCollection)
        Get
            Return Me._ComplainantMemberCoreCollections
        End Get
        Set
            Me._ComplainantMemberCoreCollections.Assign(value)
        End Set
    End Property
    
    <Association(Name:="OwnerComplainant_MemberCoreProclamation", Storage:="_MemberCoreProclamations", ThisKey:="ID", OtherKey:="OwnerComplainant")>  _
    Public Property MemberCoreProclamations() As EntitySet(Of MemberCoreProclamation)
        Get
            Return Me._MemberCoreProclamations
        End Get
        Set
            Me._MemberCoreProclamations.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Links OwnerComplainantProclamtion rows through their OwnerComplainant column. The type name
    ''' is used exactly as declared.
    ''' </summary>
    <Association(Name:="OwnerComplainant_OwnerComplainantProclamtion", Storage:="_OwnerComplainantProclamtions", ThisKey:="ID", OtherKey:="OwnerComplainant")>  _
    Public Property OwnerComplainantProclamtions() As EntitySet(Of OwnerComplainantProclamtion)
        Get
            Return Me._OwnerComplainantProclamtions
        End Get
        Set
            Me._OwnerComplainantProclamtions.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' MemberCoreSessionCourt rows that point to this ID.
    ''' </summary>
    <Association(Name:="OwnerComplainant_MemberCoreSessionCourt", Storage:="_MemberCoreSessionCourts", ThisKey:="ID", OtherKey:="OwnerComplainant")>  _
    Public Property MemberCoreSessionCourts() As EntitySet(Of MemberCoreSessionCourt)
        Get
            Return Me._MemberCoreSessionCourts
        End Get
        Set
            Me._MemberCoreSessionCourts.Assign(value)
        End Set
    End Property
    
    <Association(Name:="OwnerComplainant_MemberCoreSessionCourtHistory", Storage:="_MemberCoreSessionCourtHistories", ThisKey:="ID", OtherKey:="OwnerComplainant")>  _
    Public Property MemberCoreSessionCourtHistories() As EntitySet(Of MemberCoreSessionCourtHistory)
        Get
            Return Me._MemberCoreSessionCourtHistories
        End Get
        Set
            Me._MemberCoreSessionCourtHistories.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' The longest-named child set follows the same ID to OwnerComplainant pairing as the others.
    ''' </summary>
    <Association(Name:="OwnerComplainant_MemberCoreSessionCourtMemberCoreCollection", Storage:="_MemberCoreSessionCourtMemberCoreCollections", ThisKey:="ID", OtherKey:="OwnerComplainant")>  _
    Public Property MemberCoreSessionCourtMemberCoreCollections() As EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)
        Get
            Return Me._MemberCoreSessionCourtMemberCoreCollections
        End Get
        Set
            Me._MemberCoreSessionCourtMemberCoreCollections.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' IsForeignKey marks this side as the one holding the key. MW_ComplainantStatuse on this row
    ''' matches ID on the status row.
    ''' </summary>
    <Association(Name:="MW_ComplainantStatuse_OwnerComplainant", Storage:="_MW_ComplainantStatuse1", ThisKey:="MW_ComplainantStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_ComplainantStatuse1() As MW_ComplainantStatuse
        Get
            Return Me._MW_ComplainantStatuse1.Entity
        End Get
        Set
            ' Saved before anything changes so the old parent's collection can be updated after
            ' the reference moves.
            Dim previousValue As MW_ComplainantStatuse = Me._MW_ComplainantStatuse1.Entity
            ' Proceeds for a different object, or for any value when the reference was never set.
            ' On a new object, assigning Nothing still goes through and leaves the reference
            ' marked assigned.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MW_ComplainantStatuse1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                ' Clearing the reference before Remove matters. If removal from the old parent's
                ' collection leads back into this setter with Nothing, the reference is already
                ' Nothing and assigned, so the test above fails and that call returns at once.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ComplainantStatuse1.Entity = Nothing
                    previousValue.OwnerComplainants.Remove(Me)
                End If
                ' Stored before Add for the same reason. A call back into this setter with the
                ' same object finds it equal and already assigned, and does nothing.
                Me._MW_ComplainantStatuse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerComplainants.Add(Me)
                    ' The key is written to the field, not through MW_ComplainantStatuse, whose
                    ' setter would now throw because the reference is assigned. A status whose ID
                    ' is 3 sets the key to 3, and Nothing clears it.
                    Me._MW_ComplainantStatuse = value.ID
                Else
                    Me._MW_ComplainantStatuse = Nothing
                End If
                ' Only the navigation property's name is announced. No separate PropertyChanged is
                ' raised for the key field changed above.
                Me.SendPropertyChanged("MW_ComplainantStatuse1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_ComplainantType_OwnerComplainant", Storage:="_MW_ComplainantType1", ThisKey:="MW_ComplainantType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_ComplainantType1() As MW_ComplainantType
        Get
            Return Me._MW_ComplainantType1.Entity
        End Get
        Set
            Dim previousValue As MW_ComplainantType = Me._MW_ComplainantType1.Entity
            ' Reassigning the same loaded type object skips everything. A different object, or any
            ' value on a reference never set, continues.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MW_ComplainantType1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                ' The old type loses this row from its OwnerComplainants before the new link is
                ' made, so this object never sits in two types' collections.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ComplainantType1.Entity = Nothing
                    previousValue.OwnerComplainants.Remove(Me)
                End If
                Me._MW_ComplainantType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerComplainants.Add(Me)
                    ' If the new type has ID 2, the key becomes 2 here even though
                    ' MW_ComplainantType's setter is never called.
                    Me._MW_ComplainantType = value.ID
                Else
                    Me._MW_ComplainantType = Nothing
                End If
                Me.SendPropertyChanged("MW_ComplainantType1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_MemberCoreType_OwnerComplainant", Storage:="_MW_MemberCoreType1", ThisKey:="MW_MemberCoreType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCoreType1() As MW_MemberCoreType
        Get
            Return Me._MW_MemberCoreType1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCoreType = Me._MW_MemberCoreType1.Entity
            ' Object.Equals tests the entities, not their IDs. Two different objects with the same
            ' ID still count as a change.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCoreType1.Entity = Nothing
                    previousValue.OwnerComplainants.Remove(Me)
                End If
                Me._MW_MemberCoreType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerComplainants.Add(Me)
                    ' The key follows the entity, so after this line MW_MemberCoreType returns the
                    ' new type's ID and its setter refuses direct edits.
                    Me._MW_MemberCoreType = value.ID
                Else
                    Me._MW_MemberCoreType = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCoreType1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_OwnerComplainantType_OwnerComplainant", Storage:="_MW_OwnerComplainantType1", ThisKey:="MW_OwnerComplainantType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_OwnerComplainantType1() As MW_OwnerComplainantType
        Get
            Return Me._MW_OwnerComplainantType1.Entity
        End Get
        Set
            Dim previousValue As MW_OwnerComplainantType = Me._MW_OwnerComplainantType1.Entity
            ' Same reference-then-collection order as the other navigation setters. Removal
            ' happens only when an earlier type was present.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MW_OwnerComplainantType1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_OwnerComplainantType1.Entity = Nothing
                    previousValue.OwnerComplainants.Remove(Me)
                End If
                Me._MW_OwnerComplainantType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerComplainants.Add(Me)
                    Me._MW_OwnerComplainantType = value.ID
                Else
                    ' Clearing the reference also clears the key, so saving would write NULL to
                    ' the MW_OwnerComplainantType column.
                    Me._MW_OwnerComplainantType = Nothing
                End If
                Me.SendPropertyChanged("MW_OwnerComplainantType1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_PostComplainant_OwnerComplainant", Storage:="_MW_PostComplainant1", ThisKey:="MW_PostComplainant", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_PostComplainant1() As MW_PostComplainant
        Get
            Return Me._MW_PostComplainant1.Entity
        End Get
        Set
            Dim previousValue As MW_PostComplainant = Me._MW_PostComplainant1.Entity
            ' Skipped only when the same object is assigned again to a reference that is already
            ' set.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MW_PostComplainant1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_PostComplainant1.Entity = Nothing
                    previousValue.OwnerComplainants.Remove(Me)
                End If
                Me._MW_PostComplainant1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerComplainants.Add(Me)
                    ' Copies the post row's ID into the key field, keeping MW_PostComplainant and
                    ' MW_PostComplainant1 in agreement.
                    Me._MW_PostComplainant = value.ID
                Else
                    Me._MW_PostComplainant = Nothing
                End If
                Me.SendPropertyChanged("MW_PostComplainant1")
            End If
        End Set
    End Property
    
    <Association(Name:="OwnerRegisterInfo_OwnerComplainant", Storage:="_OwnerRegisterInfo1", ThisKey:="OwnerRegisterInfo", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OwnerRegisterInfo1() As OwnerRegisterInfo
        Get
            Return Me._OwnerRegisterInfo1.Entity
        End Get
        Set
            Dim previousValue As OwnerRegisterInfo = Me._OwnerRegisterInfo1.Entity
            ' Guards OwnerRegisterInfo1 as the other parents are guarded: same object and already
            ' set means no work.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerRegisterInfo1.Entity = Nothing
                    ' Removing from the old OwnerRegisterInfo happens after the reference is
                    ' cleared, so any call back here with Nothing finds nothing to do.
                    previousValue.OwnerComplainants.Remove(Me)
                End If
                Me._OwnerRegisterInfo1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerComplainants.Add(Me)
                    ' Moving this row under an OwnerRegisterInfo with ID 40 sets the key to 40.
                    ' The OwnerRegisterInfo setter is not used, because it would throw now that
                    ' the reference is assigned.
                    Me._OwnerRegisterInfo = value.ID
                Else
                    Me._OwnerRegisterInfo = Nothing
                End If
                Me.SendPropertyChanged("OwnerRegisterInfo1")
            End If
        End Set
    End Property
    
    <Association(Name:="OwnerRequestAgent_OwnerComplainant", Storage:="_OwnerRequestAgent1", ThisKey:="OwnerRequestAgent", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OwnerRequestAgent1() As OwnerRequestAgent
        Get
            Return Me._OwnerRequestAgent1.Entity
        End Get
        Set
            Dim previousValue As OwnerRequestAgent = Me._OwnerRequestAgent1.Entity
            ' Like the other parent references, a first assignment always runs, even of Nothing.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._OwnerRequestAgent1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerRequestAgent1.Entity = Nothing
                    previousValue.OwnerComplainants.Remove(Me)
                End If
                Me._OwnerRequestAgent1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerComplainants.Add(Me)
                    ' The request agent's ID becomes this row's key, for example 9 for an agent
                    ' whose ID is 9.
                    Me._OwnerRequestAgent = value.ID
                Else
                    Me._OwnerRequestAgent = Nothing
                End If
                Me.SendPropertyChanged("OwnerRequestAgent1")
            End If
        End Set
    End Property
    
    <Association(Name:="MemberCore_OwnerComplainant", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Last of the eight parent references. The steps match the others: clear, remove,
            ' store, add, copy key, announce.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.OwnerComplainants.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerComplainants.Add(Me)
                    ' Writes the key directly, keeping MemberCore equal to MemberCore1's ID for as
                    ' long as the reference is set.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Tests the hidden PropertyChangingEvent field that VB declares for the event, so nothing is
    ''' raised without listeners. Being Overridable lets a subclass intercept every pre-change
    ''' point.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Allocates a new args object naming the property, unlike the shared one used for
    ''' PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the OwnerWitnessComplainants set when an entity is added. It announces a change on
    ''' this parent, then points the child's OwnerComplainant1 here so both ends of the link agree.
    ''' </summary>
    Private Sub attach_OwnerWitnessComplainants(ByVal entity As OwnerWitnessComplainant)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Me
    End Sub
    
    ''' <summary>
    ''' Called when an entity leaves the set. Setting the child's OwnerComplainant1 to Nothing drops
    ''' its back-reference to this object.
    ''' </summary>
    Private Sub detach_OwnerWitnessComplainants(ByVal entity As OwnerWitnessComplainant)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Add callback for ComplainantMemberCoreCollections, binding the added child to this object.
    ''' </summary>
    Private Sub attach_ComplainantMemberCoreCollections(ByVal entity As ComplainantMemberCoreCollection)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Me
    End Sub
    
    Private Sub detach_ComplainantMemberCoreCollections(ByVal entity As ComplainantMemberCoreCollection)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Add callback for MemberCoreProclamations. Announcing a change here lets tracking see this
    ''' parent as modified too.
    ''' </summary>
    Private Sub attach_MemberCoreProclamations(ByVal entity As MemberCoreProclamation)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Me
    End Sub
    
    Private Sub detach_MemberCoreProclamations(ByVal entity As MemberCoreProclamation)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Add and remove callbacks for OwnerComplainantProclamtions, built the same way as the others.
    ''' </summary>
    Private Sub attach_OwnerComplainantProclamtions(ByVal entity As OwnerComplainantProclamtion)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Me
    End Sub
    
    Private Sub detach_OwnerComplainantProclamtions(ByVal entity As OwnerComplainantProclamtion)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Binds a MemberCoreSessionCourt to this object when it joins MemberCoreSessionCourts.
    ''' </summary>
    Private Sub attach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Me
    End Sub
    
    Private Sub detach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Callbacks for MemberCoreSessionCourtHistories: adding points the child here, removing points
    ''' it nowhere.
    ''' </summary>
    Private Sub attach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Me
    End Sub
    
    Private Sub detach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Last callback pair, for MemberCoreSessionCourtMemberCoreCollections. It follows the same
    ''' change-then-relink order.
    ''' </summary>
    Private Sub attach_MemberCoreSessionCourtMemberCoreCollections(ByVal entity As MemberCoreSessionCourtMemberCoreCollection)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Me
    End Sub
    
    Private Sub detach_MemberCoreSessionCourtMemberCoreCollections(ByVal entity As MemberCoreSessionCourtMemberCoreCollection)
        Me.SendPropertyChanging
        entity.OwnerComplainant1 = Nothing
    End Sub
    
End Class
