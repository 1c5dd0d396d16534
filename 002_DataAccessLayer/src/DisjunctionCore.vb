' Maps one row of the disjunction.DisjunctionCore table to an object for LINQ to SQL, with one
' property per column and navigation properties for its related rows. Every column setter follows
' the same path: compare with the stored value, raise PropertyChanging, write the field, then
' raise PropertyChanged with the property name, so listeners such as the DataContext see each
' edit. A scalar foreign-key column and its paired reference property share one backing key field.
' Once the reference is loaded or assigned, the key can change only through the reference
' property, which also moves this object between the related entities' DisjunctionCores or
' DisjunctionCores1 collections. The DisjunctionSms and DisjunctionMemberCoreSanads child
' collections are EntitySets whose attach and detach callbacks set or clear each child's
' DisjunctionCore1, so both sides of the link agree.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel


''' <summary>
''' The Table attribute binds the class to the DisjunctionCore table in the disjunction schema; only
''' members that carry a Column or Association attribute take part in loading and saving.
''' </summary>
<Table(Name:="disjunction.DisjunctionCore")> _
Public Class DisjunctionCore
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every PropertyChanging notification, because the event always
	''' carries an empty property name here; this avoids allocating new event args on each write.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing field for the identity primary key; it stays at its default until the database
	''' assigns a value on insert.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Each nullable key field below that has a matching EntityRef field is written from two
	''' places: the scalar property setter and the reference property setter, which copies the
	''' related entity's ID into it.
	''' </summary>
	Private _DisjunctionProjectNID As System.Nullable(Of Decimal)
	
	Private _MW_DisjunctionType As System.Nullable(Of Short)
	
	Private _MW_DisjunctionStatuse As System.Nullable(Of Short)
	
	Private _MainMetrajOwner As System.Nullable(Of Double)
	
	Private _MainMetraj As System.Nullable(Of Double)
	
	Private _FloorCount As System.Nullable(Of Short)
	
	Private _DateTimeSmsToMember As String
	
	Private _DateTimeSmsToOwner As String
	
	Private _MemberCoreSupp As System.Nullable(Of Decimal)
	
	Private _DisjunctionMemberCoreCapcity As System.Nullable(Of Decimal)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_DisjunctionTarrif As System.Nullable(Of Integer)
	
	Private _TotalPriceValue As System.Nullable(Of Long)
	
	Private _BasePriceValue As System.Nullable(Of Integer)
	
	Private _PriceValue As System.Nullable(Of Long)
	
	Private _OwnerRegisterInfo As System.Nullable(Of Decimal)
	
	Private _UserConfirmFishOwner As String
	
	Private _DateConfirmFishOwner As String
	
	Private _ExpireDatePay As String
	
	Private _FishNO As String
	
	Private _FishPrintDate As String
	
	Private _PayNo As String
	
	Private _ConfirmMemberDateTime As String
	
	Private _EngRegDate As System.Nullable(Of Date)
	
	Private _EngMemberDate As System.Nullable(Of Date)
	
	Private _MemberCoreForm As System.Nullable(Of Decimal)
	
	Private _FollowCode As String
	
	Private _RegSubPlak As String
	
	Private _RegMainPlak As String
	
	Private _UserMemberSuppConfirm As String
	
	Private _MemberCoreHelper As System.Nullable(Of Decimal)
	
	Private _HelperDateTime As String
	
	Private _BI_DisjunctionResultFailType As System.Nullable(Of Integer)
	
	Private _UserComment As String
	
	Private _RequestDate As String
	
	Private _RequestTime As String
	
	Private _ExtraComment As String
	
	Private _EditExtraComment As String
	
	''' <summary>
	''' Children whose DisjunctionCore column points at this row's ID; created in the constructor
	''' with attach and detach callbacks, so the field is never Nothing.
	''' </summary>
	Private _DisjunctionSms As EntitySet(Of DisjunctionSm)
	
	''' <summary>
	''' Second child collection, keyed the same way as DisjunctionSms and wired to its own attach
	''' and detach callbacks.
	''' </summary>
	Private _DisjunctionMemberCoreSanads As EntitySet(Of DisjunctionMemberCoreSanad)
	
	''' <summary>
	''' Each EntityRef below holds the loaded or assigned parent object for one foreign-key column.
	''' Its HasLoadedOrAssignedValue flag is what locks the matching scalar key setter.
	''' </summary>
	Private _BI_DisjunctionTarrif1 As EntityRef(Of BI_DisjunctionTarrif)
	
	Private _DisjunctionMemberCoreCapcity1 As EntityRef(Of DisjunctionMemberCoreCapcity)
	
	Private _DisjunctionProjectNID1 As EntityRef(Of DisjunctionProjectNID)
	
	Private _MW_DisjunctionStatuse1 As EntityRef(Of MW_DisjunctionStatuse)
	
	Private _MW_DisjunctionType1 As EntityRef(Of MW_DisjunctionType)
	
	Private _OwnerRegisterInfo1 As EntityRef(Of OwnerRegisterInfo)
	
	Private _MemberCoreForm1 As EntityRef(Of MemberCoreForm)
	
	''' <summary>
	''' Reference for the MemberCoreSupp key; the related object lists this row in its
	''' DisjunctionCores collection.
	''' </summary>
	Private _MemberCore As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Second reference to the same MemberCore type, driven by the MemberCoreHelper key; the
	''' related object lists this row in DisjunctionCores1, not DisjunctionCores, so the two links
	''' never share a collection.
	''' </summary>
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		' The delegates run whenever an entity is added to or removed from the set, which keeps
		' each child's back-reference in step without the caller setting it.
		Me._DisjunctionSms = New EntitySet(Of DisjunctionSm)(AddressOf Me.attach_DisjunctionSms, AddressOf Me.detach_DisjunctionSms)
		Me._DisjunctionMemberCoreSanads = New EntitySet(Of DisjunctionMemberCoreSanad)(AddressOf Me.attach_DisjunctionMemberCoreSanads, AddressOf Me.detach_DisjunctionMemberCoreSanads)
		' Setting each EntityRef to Nothing gives an empty reference with nothing assigned, so the
		' scalar key setters stay writable until a parent is loaded or assigned.
		Me._BI_DisjunctionTarrif1 = Nothing
		Me._DisjunctionMemberCoreCapcity1 = Nothing
		Me._DisjunctionProjectNID1 = Nothing
		Me._MW_DisjunctionStatuse1 = Nothing
		Me._MW_DisjunctionType1 = Nothing
		Me._OwnerRegisterInfo1 = Nothing
		Me._MemberCoreForm1 = Nothing
		Me._MemberCore = Nothing
		Me._MemberCore1 = Nothing
	End Sub
	
	''' <summary>
	''' The key is generated by the database (IDENTITY) and AutoSync.OnInsert reads the new value
	''' back into _ID after the insert. For an unsaved object it reads as zero, so children linked
	''' through ThisKey:="ID" only get the real key once the insert completes.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Decimal equality with "=" means writing the current value again raises no events and
			' marks nothing as changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Whole-number key (scale 0) that pairs with the DisjunctionProjectNID1 reference.
	''' </summary>
	<Column(Storage:="_DisjunctionProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property DisjunctionProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._DisjunctionProjectNID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so clearing an already empty key
			' is a no-op.
			If (Me._DisjunctionProjectNID.Equals(value) = false) Then
				' After the related object has been loaded or assigned, changing only the raw key
				' would leave the reference pointing at a different row. For example, once
				' DisjunctionProjectNID1 is set to an entity with ID 7, writing 8 here throws, and
				' the change must go through DisjunctionProjectNID1 instead.
				If Me._DisjunctionProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._DisjunctionProjectNID = value
				Me.SendPropertyChanged("DisjunctionProjectNID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key for the MW_DisjunctionType1 reference; the same lock applies once that reference holds a
	''' value.
	''' </summary>
	<Column(Storage:="_MW_DisjunctionType", DbType:="SmallInt")>  _
	Public Property MW_DisjunctionType() As System.Nullable(Of Short)
		Get
			Return Me._MW_DisjunctionType
		End Get
		Set
			If (Me._MW_DisjunctionType.Equals(value) = false) Then
				If Me._MW_DisjunctionType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_DisjunctionType = value
				Me.SendPropertyChanged("MW_DisjunctionType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key for the MW_DisjunctionStatuse1 reference, locked in the same way.
	''' </summary>
	<Column(Storage:="_MW_DisjunctionStatuse", DbType:="SmallInt")>  _
	Public Property MW_DisjunctionStatuse() As System.Nullable(Of Short)
		Get
			Return Me._MW_DisjunctionStatuse
		End Get
		Set
			If (Me._MW_DisjunctionStatuse.Equals(value) = false) Then
				If Me._MW_DisjunctionStatuse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_DisjunctionStatuse = value
				Me.SendPropertyChanged("MW_DisjunctionStatuse")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain float column with no related entity, so it can be changed freely at any time.
	''' </summary>
	<Column(Storage:="_MainMetrajOwner", DbType:="Float")>  _
	Public Property MainMetrajOwner() As System.Nullable(Of Double)
		Get
			Return Me._MainMetrajOwner
		End Get
		Set
			' Nullable(Of Double).Equals delegates to Double.Equals, so two NaN values count as
			' equal and do not raise change events.
			If (Me._MainMetrajOwner.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MainMetrajOwner = value
				Me.SendPropertyChanged("MainMetrajOwner")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MainMetraj", DbType:="Float")>  _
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
	
	<Column(Storage:="_FloorCount", DbType:="SmallInt")>  _
	Public Property FloorCount() As System.Nullable(Of Short)
		Get
			Return Me._FloorCount
		End Get
		Set
			If (Me._FloorCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FloorCount = value
				Me.SendPropertyChanged("FloorCount")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Held as free text up to 50 characters, not as a date type; the column length is not checked
	''' here, and a longer value is only rejected or cut by the database.
	''' </summary>
	<Column(Storage:="_DateTimeSmsToMember", DbType:="NVarChar(50)")>  _
	Public Property DateTimeSmsToMember() As String
		Get
			Return Me._DateTimeSmsToMember
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, so a change only in letter case still
			' counts as a change; Nothing and any non-Nothing string compare unequal.
			If (String.Equals(Me._DateTimeSmsToMember, value) = false) Then
				Me.SendPropertyChanging
				Me._DateTimeSmsToMember = value
				Me.SendPropertyChanged("DateTimeSmsToMember")
			End If
		End Set
	End Property
	
	<Column(Storage:="_DateTimeSmsToOwner", DbType:="NVarChar(50)")>  _
	Public Property DateTimeSmsToOwner() As String
		Get
			Return Me._DateTimeSmsToOwner
		End Get
		Set
			If (String.Equals(Me._DateTimeSmsToOwner, value) = false) Then
				Me.SendPropertyChanging
				Me._DateTimeSmsToOwner = value
				Me.SendPropertyChanged("DateTimeSmsToOwner")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key for the MemberCore reference (not MemberCore1); the setter checks _MemberCore because
	''' that reference is the one bound to this column.
	''' </summary>
	<Column(Storage:="_MemberCoreSupp", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreSupp() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreSupp
		End Get
		Set
			If (Me._MemberCoreSupp.Equals(value) = false) Then
				' Same lock as the other keys: once the MemberCore reference holds an entity, only
				' the MemberCore property may change this value.
				If Me._MemberCore.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreSupp = value
				Me.SendPropertyChanged("MemberCoreSupp")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key for the DisjunctionMemberCoreCapcity1 reference; it shares its name with the related
	''' type, so the reference property takes the "1" suffix.
	''' </summary>
	<Column(Storage:="_DisjunctionMemberCoreCapcity", DbType:="Decimal(36,0)")>  _
	Public Property DisjunctionMemberCoreCapcity() As System.Nullable(Of Decimal)
		Get
			Return Me._DisjunctionMemberCoreCapcity
		End Get
		Set
			If (Me._DisjunctionMemberCoreCapcity.Equals(value) = false) Then
				If Me._DisjunctionMemberCoreCapcity1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._DisjunctionMemberCoreCapcity = value
				Me.SendPropertyChanged("DisjunctionMemberCoreCapcity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain integer column with no mapped association; any value is accepted.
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
	''' Fixed-length NChar(10): SQL Server pads shorter stored values with spaces, so a value read
	''' back may not equal the shorter string first written, and a later write of that shorter
	''' string counts as a change.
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
	
	''' <summary>
	''' Same fixed-length text storage as ModifiedDate, with the same padding on read-back.
	''' </summary>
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
	
	''' <summary>
	''' Key for the BI_DisjunctionTarrif1 reference; the setter throws once that reference is loaded
	''' or assigned.
	''' </summary>
	<Column(Storage:="_BI_DisjunctionTarrif", DbType:="Int")>  _
	Public Property BI_DisjunctionTarrif() As System.Nullable(Of Integer)
		Get
			Return Me._BI_DisjunctionTarrif
		End Get
		Set
			If (Me._BI_DisjunctionTarrif.Equals(value) = false) Then
				If Me._BI_DisjunctionTarrif1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_DisjunctionTarrif = value
				Me.SendPropertyChanged("BI_DisjunctionTarrif")
			End If
		End Set
	End Property
	
	''' <summary>
	''' BigInt column held as Nullable(Of Long); no arithmetic or range checks happen in this class.
	''' </summary>
	<Column(Storage:="_TotalPriceValue", DbType:="BigInt")>  _
	Public Property TotalPriceValue() As System.Nullable(Of Long)
		Get
			Return Me._TotalPriceValue
		End Get
		Set
			If (Me._TotalPriceValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalPriceValue = value
				Me.SendPropertyChanged("TotalPriceValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column, so narrower than TotalPriceValue and PriceValue; values past the Integer range
	''' cannot be stored here.
	''' </summary>
	<Column(Storage:="_BasePriceValue", DbType:="Int")>  _
	Public Property BasePriceValue() As System.Nullable(Of Integer)
		Get
			Return Me._BasePriceValue
		End Get
		Set
			If (Me._BasePriceValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BasePriceValue = value
				Me.SendPropertyChanged("BasePriceValue")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PriceValue", DbType:="BigInt")>  _
	Public Property PriceValue() As System.Nullable(Of Long)
		Get
			Return Me._PriceValue
		End Get
		Set
			If (Me._PriceValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PriceValue = value
				Me.SendPropertyChanged("PriceValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key for the OwnerRegisterInfo1 reference and guarded by it in the same way as the other
	''' keys.
	''' </summary>
	<Column(Storage:="_OwnerRegisterInfo", DbType:="Decimal(36,0)")>  _
	Public Property OwnerRegisterInfo() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerRegisterInfo
		End Get
		Set
			If (Me._OwnerRegisterInfo.Equals(value) = false) Then
				If Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._OwnerRegisterInfo = value
				Me.SendPropertyChanged("OwnerRegisterInfo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The string columns from here on use NVarChar(250) and accept any text; the column length is
	''' not enforced here.
	''' </summary>
	<Column(Storage:="_UserConfirmFishOwner", DbType:="NVarChar(250)")>  _
	Public Property UserConfirmFishOwner() As String
		Get
			Return Me._UserConfirmFishOwner
		End Get
		Set
			If (String.Equals(Me._UserConfirmFishOwner, value) = false) Then
				Me.SendPropertyChanging
				Me._UserConfirmFishOwner = value
				Me.SendPropertyChanged("UserConfirmFishOwner")
			End If
		End Set
	End Property
	
	<Column(Storage:="_DateConfirmFishOwner", DbType:="NVarChar(250)")>  _
	Public Property DateConfirmFishOwner() As String
		Get
			Return Me._DateConfirmFishOwner
		End Get
		Set
			If (String.Equals(Me._DateConfirmFishOwner, value) = false) Then
				Me.SendPropertyChanging
				Me._DateConfirmFishOwner = value
				Me.SendPropertyChanged("DateConfirmFishOwner")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ExpireDatePay", DbType:="NVarChar(250)")>  _
	Public Property ExpireDatePay() As String
		Get
			Return Me._ExpireDatePay
		End Get
		Set
			If (String.Equals(Me._ExpireDatePay, value) = false) Then
				Me.SendPropertyChanging
				Me._ExpireDatePay = value
				Me.SendPropertyChanged("ExpireDatePay")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FishNO", DbType:="NVarChar(250)")>  _
	Public Property FishNO() As String
		Get
			Return Me._FishNO
		End Get
		Set
			If (String.Equals(Me._FishNO, value) = false) Then
				Me.SendPropertyChanging
				Me._FishNO = value
				Me.SendPropertyChanged("FishNO")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FishPrintDate", DbType:="NVarChar(250)")>  _
	Public Property FishPrintDate() As String
		Get
			Return Me._FishPrintDate
		End Get
		Set
			If (String.Equals(Me._FishPrintDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FishPrintDate = value
				Me.SendPropertyChanged("FishPrintDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike its neighbours this column is fixed-length NChar(250), so stored values come back
	''' padded with spaces to 250 characters.
	''' </summary>
	<Column(Storage:="_PayNo", DbType:="NChar(250)")>  _
	Public Property PayNo() As String
		Get
			Return Me._PayNo
		End Get
		Set
			If (String.Equals(Me._PayNo, value) = false) Then
				Me.SendPropertyChanging
				Me._PayNo = value
				Me.SendPropertyChanged("PayNo")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ConfirmMemberDateTime", DbType:="NVarChar(250)")>  _
	Public Property ConfirmMemberDateTime() As String
		Get
			Return Me._ConfirmMemberDateTime
		End Get
		Set
			If (String.Equals(Me._ConfirmMemberDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._ConfirmMemberDateTime = value
				Me.SendPropertyChanged("ConfirmMemberDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' One of the two columns held as a real DateTime; the other date-like values in this class are
	''' strings.
	''' </summary>
	<Column(Storage:="_EngRegDate", DbType:="DateTime")>  _
	Public Property EngRegDate() As System.Nullable(Of Date)
		Get
			Return Me._EngRegDate
		End Get
		Set
			If (Me._EngRegDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EngRegDate = value
				Me.SendPropertyChanged("EngRegDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EngMemberDate", DbType:="DateTime")>  _
	Public Property EngMemberDate() As System.Nullable(Of Date)
		Get
			Return Me._EngMemberDate
		End Get
		Set
			If (Me._EngMemberDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EngMemberDate = value
				Me.SendPropertyChanged("EngMemberDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key for the MemberCoreForm1 reference, guarded by that reference.
	''' </summary>
	<Column(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreForm() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreForm
		End Get
		Set
			If (Me._MemberCoreForm.Equals(value) = false) Then
				If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreForm = value
				Me.SendPropertyChanged("MemberCoreForm")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FollowCode", DbType:="NVarChar(250)")>  _
	Public Property FollowCode() As String
		Get
			Return Me._FollowCode
		End Get
		Set
			If (String.Equals(Me._FollowCode, value) = false) Then
				Me.SendPropertyChanging
				Me._FollowCode = value
				Me.SendPropertyChanged("FollowCode")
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
	
	<Column(Storage:="_UserMemberSuppConfirm", DbType:="NVarChar(250)")>  _
	Public Property UserMemberSuppConfirm() As String
		Get
			Return Me._UserMemberSuppConfirm
		End Get
		Set
			If (String.Equals(Me._UserMemberSuppConfirm, value) = false) Then
				Me.SendPropertyChanging
				Me._UserMemberSuppConfirm = value
				Me.SendPropertyChanged("UserMemberSuppConfirm")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key for the MemberCore1 reference; it points at the same related type as MemberCoreSupp but
	''' through a separate association.
	''' </summary>
	<Column(Storage:="_MemberCoreHelper", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreHelper() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreHelper
		End Get
		Set
			If (Me._MemberCoreHelper.Equals(value) = false) Then
				' The guard is _MemberCore1, matching the association whose ThisKey is
				' MemberCoreHelper.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreHelper = value
				Me.SendPropertyChanged("MemberCoreHelper")
			End If
		End Set
	End Property
	
	<Column(Storage:="_HelperDateTime", DbType:="NVarChar(250)")>  _
	Public Property HelperDateTime() As String
		Get
			Return Me._HelperDateTime
		End Get
		Set
			If (String.Equals(Me._HelperDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._HelperDateTime = value
				Me.SendPropertyChanged("HelperDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column with no association mapped in this class, so unlike the other keyed columns it
	''' has no lock and never throws.
	''' </summary>
	<Column(Storage:="_BI_DisjunctionResultFailType", DbType:="Int")>  _
	Public Property BI_DisjunctionResultFailType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_DisjunctionResultFailType
		End Get
		Set
			If (Me._BI_DisjunctionResultFailType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_DisjunctionResultFailType = value
				Me.SendPropertyChanged("BI_DisjunctionResultFailType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The three comment columns allow up to 2500 characters each.
	''' </summary>
	<Column(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
			If (String.Equals(Me._UserComment, value) = false) Then
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Date and time of the request are kept as separate strings of up to 20 characters.
	''' </summary>
	<Column(Storage:="_RequestDate", DbType:="NVarChar(20)")>  _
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
	
	<Column(Storage:="_RequestTime", DbType:="NVarChar(20)")>  _
	Public Property RequestTime() As String
		Get
			Return Me._RequestTime
		End Get
		Set
			If (String.Equals(Me._RequestTime, value) = false) Then
				Me.SendPropertyChanging
				Me._RequestTime = value
				Me.SendPropertyChanged("RequestTime")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ExtraComment", DbType:="NVarChar(2500)")>  _
	Public Property ExtraComment() As String
		Get
			Return Me._ExtraComment
		End Get
		Set
			If (String.Equals(Me._ExtraComment, value) = false) Then
				Me.SendPropertyChanging
				Me._ExtraComment = value
				Me.SendPropertyChanged("ExtraComment")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EditExtraComment", DbType:="NVarChar(2500)")>  _
	Public Property EditExtraComment() As String
		Get
			Return Me._EditExtraComment
		End Get
		Set
			If (String.Equals(Me._EditExtraComment, value) = false) Then
				Me.SendPropertyChanging
				Me._EditExtraComment = value
				Me.SendPropertyChanged("EditExtraComment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' One-to-many link: rows whose DisjunctionCore column equals this ID.
	''' </summary>
	<Association(Name:="DisjunctionCore_DisjunctionSm", Storage:="_DisjunctionSms", ThisKey:="ID", OtherKey:="DisjunctionCore")>  _
	Public Property DisjunctionSms() As EntitySet(Of DisjunctionSm)
		Get
			Return Me._DisjunctionSms
		End Get
		Set
			' Assign replaces the set's contents with the given items, firing detach for removed
			' entries and attach for added ones, instead of swapping the EntitySet object.
			Me._DisjunctionSms.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Second one-to-many link, matched on the same ID against the children's DisjunctionCore
	''' column.
	''' </summary>
	<Association(Name:="DisjunctionCore_DisjunctionMemberCoreSanad", Storage:="_DisjunctionMemberCoreSanads", ThisKey:="ID", OtherKey:="DisjunctionCore")>  _
	Public Property DisjunctionMemberCoreSanads() As EntitySet(Of DisjunctionMemberCoreSanad)
		Get
			Return Me._DisjunctionMemberCoreSanads
		End Get
		Set
			Me._DisjunctionMemberCoreSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Reference to the parent row named by BI_DisjunctionTarrif. Setting it updates the key field
	''' and the parent's DisjunctionCores collection in one step.
	''' </summary>
	<Association(Name:="BI_DisjunctionTarrif_DisjunctionCore", Storage:="_BI_DisjunctionTarrif1", ThisKey:="BI_DisjunctionTarrif", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_DisjunctionTarrif1() As BI_DisjunctionTarrif
		Get
			Return Me._BI_DisjunctionTarrif1.Entity
		End Get
		Set
			Dim previousValue As BI_DisjunctionTarrif = Me._BI_DisjunctionTarrif1.Entity
			' Runs when the entity differs, or when nothing has been loaded or assigned yet. The
			' second case lets a first assignment of Nothing still mark the reference as assigned,
			' which then locks the scalar key setter.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_DisjunctionTarrif1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The old parent loses this row before the new one gains it, so the object is
				' never listed under both.
				If (Not (previousValue) Is Nothing) Then
					' Clearing the reference before touching the old parent's collection means
					' that, if the removal leads back into this setter with Nothing, the current
					' entity already reads Nothing and the condition above stops the loop.
					Me._BI_DisjunctionTarrif1.Entity = Nothing
					previousValue.DisjunctionCores.Remove(Me)
				End If
				' Storing the entity also sets HasLoadedOrAssignedValue, so the
				' BI_DisjunctionTarrif key setter throws from now on.
				Me._BI_DisjunctionTarrif1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCores.Add(Me)
					' The key field is written directly, not through the BI_DisjunctionTarrif
					' property, which would throw now that the reference is assigned. Assigning a
					' parent with ID 12 leaves BI_DisjunctionTarrif reading 12.
					Me._BI_DisjunctionTarrif = value.ID
				Else
					' Detaching the parent also clears the key, so the column saves as NULL.
					Me._BI_DisjunctionTarrif = Nothing
				End If
				' Only the reference property's name is announced; no PropertyChanged is raised
				' for the BI_DisjunctionTarrif key even though its value changed.
				Me.SendPropertyChanged("BI_DisjunctionTarrif1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as BI_DisjunctionTarrif1, here keeping _DisjunctionMemberCoreCapcity and the
	''' parent's DisjunctionCores in step.
	''' </summary>
	<Association(Name:="DisjunctionMemberCoreCapcity_DisjunctionCore", Storage:="_DisjunctionMemberCoreCapcity1", ThisKey:="DisjunctionMemberCoreCapcity", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property DisjunctionMemberCoreCapcity1() As DisjunctionMemberCoreCapcity
		Get
			Return Me._DisjunctionMemberCoreCapcity1.Entity
		End Get
		Set
			Dim previousValue As DisjunctionMemberCoreCapcity = Me._DisjunctionMemberCoreCapcity1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._DisjunctionMemberCoreCapcity1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._DisjunctionMemberCoreCapcity1.Entity = Nothing
					previousValue.DisjunctionCores.Remove(Me)
				End If
				Me._DisjunctionMemberCoreCapcity1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCores.Add(Me)
					Me._DisjunctionMemberCoreCapcity = value.ID
				Else
					Me._DisjunctionMemberCoreCapcity = Nothing
				End If
				Me.SendPropertyChanged("DisjunctionMemberCoreCapcity1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern, driving the DisjunctionProjectNID key field.
	''' </summary>
	<Association(Name:="DisjunctionProjectNID_DisjunctionCore", Storage:="_DisjunctionProjectNID1", ThisKey:="DisjunctionProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property DisjunctionProjectNID1() As DisjunctionProjectNID
		Get
			Return Me._DisjunctionProjectNID1.Entity
		End Get
		Set
			Dim previousValue As DisjunctionProjectNID = Me._DisjunctionProjectNID1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._DisjunctionProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._DisjunctionProjectNID1.Entity = Nothing
					previousValue.DisjunctionCores.Remove(Me)
				End If
				Me._DisjunctionProjectNID1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCores.Add(Me)
					Me._DisjunctionProjectNID = value.ID
				Else
					Me._DisjunctionProjectNID = Nothing
				End If
				Me.SendPropertyChanged("DisjunctionProjectNID1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern, driving the MW_DisjunctionStatuse key field.
	''' </summary>
	<Association(Name:="MW_DisjunctionStatuse_DisjunctionCore", Storage:="_MW_DisjunctionStatuse1", ThisKey:="MW_DisjunctionStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_DisjunctionStatuse1() As MW_DisjunctionStatuse
		Get
			Return Me._MW_DisjunctionStatuse1.Entity
		End Get
		Set
			Dim previousValue As MW_DisjunctionStatuse = Me._MW_DisjunctionStatuse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_DisjunctionStatuse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_DisjunctionStatuse1.Entity = Nothing
					previousValue.DisjunctionCores.Remove(Me)
				End If
				Me._MW_DisjunctionStatuse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCores.Add(Me)
					Me._MW_DisjunctionStatuse = value.ID
				Else
					Me._MW_DisjunctionStatuse = Nothing
				End If
				Me.SendPropertyChanged("MW_DisjunctionStatuse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern, driving the MW_DisjunctionType key field.
	''' </summary>
	<Association(Name:="MW_DisjunctionType_DisjunctionCore", Storage:="_MW_DisjunctionType1", ThisKey:="MW_DisjunctionType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_DisjunctionType1() As MW_DisjunctionType
		Get
			Return Me._MW_DisjunctionType1.Entity
		End Get
		Set
			Dim previousValue As MW_DisjunctionType = Me._MW_DisjunctionType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_DisjunctionType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_DisjunctionType1.Entity = Nothing
					previousValue.DisjunctionCores.Remove(Me)
				End If
				Me._MW_DisjunctionType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCores.Add(Me)
					Me._MW_DisjunctionType = value.ID
				Else
					Me._MW_DisjunctionType = Nothing
				End If
				Me.SendPropertyChanged("MW_DisjunctionType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern, driving the OwnerRegisterInfo key field.
	''' </summary>
	<Association(Name:="OwnerRegisterInfo_DisjunctionCore", Storage:="_OwnerRegisterInfo1", ThisKey:="OwnerRegisterInfo", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.DisjunctionCores.Remove(Me)
				End If
				Me._OwnerRegisterInfo1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCores.Add(Me)
					Me._OwnerRegisterInfo = value.ID
				Else
					Me._OwnerRegisterInfo = Nothing
				End If
				Me.SendPropertyChanged("OwnerRegisterInfo1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern, driving the MemberCoreForm key field.
	''' </summary>
	<Association(Name:="MemberCoreForm_DisjunctionCore", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreForm1() As MemberCoreForm
		Get
			Return Me._MemberCoreForm1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreForm1.Entity = Nothing
					previousValue.DisjunctionCores.Remove(Me)
				End If
				Me._MemberCoreForm1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCores.Add(Me)
					Me._MemberCoreForm = value.ID
				Else
					Me._MemberCoreForm = Nothing
				End If
				Me.SendPropertyChanged("MemberCoreForm1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Its ThisKey is MemberCoreSupp, and it moves this row between MemberCore entities'
	''' DisjunctionCores collections.
	''' </summary>
	<Association(Name:="MemberCore_DisjunctionCore", Storage:="_MemberCore", ThisKey:="MemberCoreSupp", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore() As MemberCore
		Get
			Return Me._MemberCore.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore.Entity = Nothing
					previousValue.DisjunctionCores.Remove(Me)
				End If
				Me._MemberCore.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCores.Add(Me)
					Me._MemberCoreSupp = value.ID
				Else
					Me._MemberCoreSupp = Nothing
				End If
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Its ThisKey is MemberCoreHelper. It uses DisjunctionCores1 on the MemberCore side, so one
	''' MemberCore can hold this row in both roles without the collections mixing.
	''' </summary>
	<Association(Name:="MemberCore_DisjunctionCore1", Storage:="_MemberCore1", ThisKey:="MemberCoreHelper", OtherKey:="ID", IsForeignKey:=true)>  _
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
					' DisjunctionCores1, not DisjunctionCores, must be used here; using the other
					' collection would unlink the wrong association.
					previousValue.DisjunctionCores1.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCores1.Add(Me)
					Me._MemberCoreHelper = value.ID
				Else
					Me._MemberCoreHelper = Nothing
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised before each change, always with an empty property name, so a listener learns that
	''' this object is about to change but not which member.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after each change with the public property's name; for reference properties that is
	''' the reference's name, not the key column's.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called before any field is written, so a listener can still read the old values. LINQ to
	''' SQL's change tracker uses this moment to copy the original state.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging() 
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			' Fires only when a handler is attached; with no subscribers the write goes ahead with
			' no notification.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Overridable so a derived class can add work after each write; a fresh args object carries
	''' each property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String) 
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' The sender is this entity, and the name matches the public property, not the backing
			' field.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Callback from _DisjunctionSms when a child is added, whether by Add, Assign or loading.
	''' </summary>
	Private Sub attach_DisjunctionSms(ByVal entity As DisjunctionSm) 
		Me.SendPropertyChanging
		' Setting the child's DisjunctionCore1 reference is what gives the child this row's ID as
		' its foreign key, assuming that setter follows the pattern shown in this class.
		entity.DisjunctionCore1 = Me
	End Sub
	
	''' <summary>
	''' Callback when a child leaves the set; clearing DisjunctionCore1 unlinks it from this row but
	''' does not delete it.
	''' </summary>
	Private Sub detach_DisjunctionSms(ByVal entity As DisjunctionSm) 
		Me.SendPropertyChanging
		entity.DisjunctionCore1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for DisjunctionMemberCoreSanads; it signals a change on this object before
	''' pointing the child back at it.
	''' </summary>
	Private Sub attach_DisjunctionMemberCoreSanads(ByVal entity As DisjunctionMemberCoreSanad) 
		Me.SendPropertyChanging
		entity.DisjunctionCore1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for DisjunctionMemberCoreSanads, clearing the child's back-reference.
	''' </summary>
	Private Sub detach_DisjunctionMemberCoreSanads(ByVal entity As DisjunctionMemberCoreSanad) 
		Me.SendPropertyChanging
		entity.DisjunctionCore1 = Nothing
	End Sub
	
	''' <summary>
	''' Auto-property with no Column attribute, so LINQ to SQL neither loads nor saves it; it holds
	''' a value only for the life of this object.
	''' </summary>
	Public Property Extra_SmsOwner() As String
	
	''' <summary>
	''' Also unmapped and unnotified: setting it raises neither event, so change tracking never sees
	''' it.
	''' </summary>
	Public Property Extra_SmsMobile() As String
End Class
