' Maps one row of the dbo.GasRequestCore table to an object for LINQ to SQL, with one property per
' column, references to the parent rows its key columns point to, and collections of child rows
' that point back to it. Every mapped setter compares the new value with the stored one and, only
' on a real change, raises PropertyChanging before the write and PropertyChanged after it, which
' is how the change tracker sees edits. Key columns and their matching references are kept in
' step. Once a reference is loaded or assigned, its key can only change through that reference.
' Setting a reference moves this object between the parents' GasRequestCores collections and
' copies the parent's ID into the key field. The seven child collections call attach and detach
' callbacks that point each child's GasRequestCore1 back here, and the Extra_ properties at the
' end carry no mapping and are never read from or written to the table.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

''' <summary>
''' Binds the class to the dbo.GasRequestCore table; each property with a Column attribute below is
''' one column of it.
''' </summary>
<Table(Name:="dbo.GasRequestCore")> _
Public Class GasRequestCore
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by all instances and reused for every changing notification, so no arguments object
	''' is allocated per edit; the empty name tells listeners that some property is about to change,
	''' without saying which.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Holds the identity primary key; stays 0 on a new object until an insert is submitted and the
	''' generated value is read back.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Key column kept in step with the _OwnerGasRequest1 reference; the reference setter writes
	''' this field directly.
	''' </summary>
	Private _OwnerGasRequest As Decimal
	
	Private _RequestNO As Decimal
	
	Private _BI_StepEvvilinCoreSystemType As Decimal
	
	Private _BI_GasRegion As Short
	
	Private _BI_GasRegionDetail As Short
	
	Private _RequestCount As Short
	
	''' <summary>
	''' Nullable because the Int column allows NULL; Nothing here is stored as NULL.
	''' </summary>
	Private _Modifier As Nullable(Of Integer)
	
	''' <summary>
	''' Stored as text rather than a date type; the NChar(10) column is fixed-width, so shorter
	''' values come back padded with trailing spaces.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As Integer
	
	Private _CreatedDate As String
	
	Private _MemberCoreAgent As Decimal
	
	Private _IP As String
	
	Private _MW_GasDistanseType As Nullable(Of Short)
	
	Private _UserComment As String
	
	Private _PayValueMoney As Nullable(Of Integer)
	
	Private _MW_Validation As Nullable(Of Short)
	
	Private _MW_GasTariffType As Nullable(Of Short)
	
	Private _BI_GasResponsibility As Nullable(Of Short)
	
	Private _BI_GasReport As Nullable(Of Short)
	
	Private _MW_BuildingType As Short
	
	Private _MW_GasRequestStause As Short
	
	Private _BI_GasLightingType As Nullable(Of Integer)
	
	Private _AdminComment As String
	
	Private _ExtraNO As String
	
	''' <summary>
	''' Child collections. The constructor creates each one with attach and detach callbacks, so
	''' adding or removing an item rewires that item's back-reference to this row.
	''' </summary>
	Private _GasRequestForms As EntitySet(Of GasRequestForm)
	
	Private _GasRequestParams As EntitySet(Of GasRequestParam)
	
	Private _GasUnits As EntitySet(Of GasUnit)
	
	Private _GasRequestCoreLogs As EntitySet(Of GasRequestCoreLog)
	
	Private _GasModuleTariffTypeHistories As EntitySet(Of GasModuleTariffTypeHistory)
	
	Private _GasModules As EntitySet(Of GasModule)
	
	Private _GasLightingTypeCollections As EntitySet(Of GasLightingTypeCollection)
	
	''' <summary>
	''' Parent references, each paired with the key field of similar name above; an EntityRef starts
	''' empty and reports HasLoadedOrAssignedValue as False until it is loaded or assigned.
	''' </summary>
	Private _BI_GasLightingType1 As EntityRef(Of BI_GasLightingType)
	
	Private _BI_GasRegionDetail1 As EntityRef(Of BI_GasRegionDetail)
	
	Private _BI_GasReport1 As EntityRef(Of BI_GasReport)
	
	Private _MW_GasDistanseType1 As EntityRef(Of MW_GasDistanseType)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
	Private _BI_StepEvvilinCoreSystemType1 As EntityRef(Of BI_StepEvvilinCoreSystemType)
	
	Private _BI_GasRegion1 As EntityRef(Of BI_GasRegion)
	
	Private _MW_BuildingType1 As EntityRef(Of MW_BuildingType)
	
	Private _OwnerGasRequest1 As EntityRef(Of OwnerGasRequest)
	
	''' <summary>
	''' Parent reference whose key is _MemberCoreAgent, not a field named after MemberCore.
	''' </summary>
	Private _MemberCore As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Every collection and reference must exist before LINQ to SQL fills the object or any setter
	''' runs, because the key setters read HasLoadedOrAssignedValue and the reference setters read
	''' Entity on these fields.
	''' </summary>
	Public Sub New()
		MyBase.New
		' Passing attach_GasRequestForms and detach_GasRequestForms here is what makes
		' GasRequestForms.Add and Remove update the child's GasRequestCore1; the six lines that
		' follow do the same for the other collections.
		Me._GasRequestForms = New EntitySet(Of GasRequestForm)(AddressOf Me.attach_GasRequestForms, AddressOf Me.detach_GasRequestForms)
		Me._GasRequestParams = New EntitySet(Of GasRequestParam)(AddressOf Me.attach_GasRequestParams, AddressOf Me.detach_GasRequestParams)
		Me._GasUnits = New EntitySet(Of GasUnit)(AddressOf Me.attach_GasUnits, AddressOf Me.detach_GasUnits)
		Me._GasRequestCoreLogs = New EntitySet(Of GasRequestCoreLog)(AddressOf Me.attach_GasRequestCoreLogs, AddressOf Me.detach_GasRequestCoreLogs)
		Me._GasModuleTariffTypeHistories = New EntitySet(Of GasModuleTariffTypeHistory)(AddressOf Me.attach_GasModuleTariffTypeHistories, AddressOf Me.detach_GasModuleTariffTypeHistories)
		Me._GasModules = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
		Me._GasLightingTypeCollections = New EntitySet(Of GasLightingTypeCollection)(AddressOf Me.attach_GasLightingTypeCollections, AddressOf Me.detach_GasLightingTypeCollections)
		' A fresh EntityRef has nothing loaded or assigned, so the key properties can still be set
		' directly on a new object.
		Me._BI_GasLightingType1 = New EntityRef(Of BI_GasLightingType)
		Me._BI_GasRegionDetail1 = New EntityRef(Of BI_GasRegionDetail)
		Me._BI_GasReport1 = New EntityRef(Of BI_GasReport)
		Me._MW_GasDistanseType1 = New EntityRef(Of MW_GasDistanseType)
		Me._MW_Validation1 = New EntityRef(Of MW_Validation)
		Me._BI_StepEvvilinCoreSystemType1 = New EntityRef(Of BI_StepEvvilinCoreSystemType)
		Me._BI_GasRegion1 = New EntityRef(Of BI_GasRegion)
		Me._MW_BuildingType1 = New EntityRef(Of MW_BuildingType)
		Me._OwnerGasRequest1 = New EntityRef(Of OwnerGasRequest)
		Me._MemberCore = New EntityRef(Of MemberCore)
	End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert means the database assigns the value on insert and it
	''' is copied back into _ID after SubmitChanges.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' The equality test keeps reassigning the same value from raising notifications or
			' marking the row as changed.
			If ((Me._ID = value)  _
						= false) Then
				' Changing must be raised before the field is written, so that a change tracker
				' listening to it can still record the old value.
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key of the OwnerGasRequest1 reference; it can be set directly only while that reference is
	''' neither loaded nor assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerGasRequest", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property OwnerGasRequest() As Decimal
		Get
			Return Me._OwnerGasRequest
		End Get
		Set
			If ((Me._OwnerGasRequest = value)  _
						= false) Then
				' Stops the key from drifting away from a loaded parent. For example, with
				' OwnerGasRequest1 loaded as ID 5, setting this to 7 throws
				' ForeignKeyReferenceAlreadyHasValueException, while setting it to 5 does nothing,
				' because the equality test comes first.
				If Me._OwnerGasRequest1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._OwnerGasRequest = value
				Me.SendPropertyChanged("OwnerGasRequest")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain numeric column with no association, so no reference guard applies.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestNO", DbType:="Decimal(18,0) NOT NULL")>  _
	Public Property RequestNO() As Decimal
		Get
			Return Me._RequestNO
		End Get
		Set
			If ((Me._RequestNO = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._RequestNO = value
				Me.SendPropertyChanged("RequestNO")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key of the BI_StepEvvilinCoreSystemType1 reference; the column is NOT NULL, so clearing that
	''' reference leaves 0 here rather than NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_StepEvvilinCoreSystemType", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property BI_StepEvvilinCoreSystemType() As Decimal
		Get
			Return Me._BI_StepEvvilinCoreSystemType
		End Get
		Set
			If ((Me._BI_StepEvvilinCoreSystemType = value)  _
						= false) Then
				' Same rule as the other keys: once the reference is in use, change the parent
				' through BI_StepEvvilinCoreSystemType1 instead.
				If Me._BI_StepEvvilinCoreSystemType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_StepEvvilinCoreSystemType = value
				Me.SendPropertyChanged("BI_StepEvvilinCoreSystemType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasRegion", DbType:="SmallInt NOT NULL")>  _
	Public Property BI_GasRegion() As Short
		Get
			Return Me._BI_GasRegion
		End Get
		Set
			If ((Me._BI_GasRegion = value)  _
						= false) Then
				' Throws rather than letting the SmallInt key disagree with the BI_GasRegion1
				' entity already held.
				If Me._BI_GasRegion1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_GasRegion = value
				Me.SendPropertyChanged("BI_GasRegion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasRegionDetail", DbType:="SmallInt NOT NULL")>  _
	Public Property BI_GasRegionDetail() As Short
		Get
			Return Me._BI_GasRegionDetail
		End Get
		Set
			If ((Me._BI_GasRegionDetail = value)  _
						= false) Then
				' Guard for the BI_GasRegionDetail1 reference; it applies even when that reference
				' was assigned Nothing, since assignment alone marks it as assigned.
				If Me._BI_GasRegionDetail1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_GasRegionDetail = value
				Me.SendPropertyChanged("BI_GasRegionDetail")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt column with no association; values outside the Short range cannot be stored in the
	''' field at all.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestCount", DbType:="SmallInt NOT NULL")>  _
	Public Property RequestCount() As Short
		Get
			Return Me._RequestCount
		End Get
		Set
			If ((Me._RequestCount = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._RequestCount = value
				Me.SendPropertyChanged("RequestCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal but Nothing and 0 as different,
			' so going from NULL to 0 counts as a change and raises both events.
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so
			' "a" to "A" is a change while Nothing to Nothing is not.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Creator is a NOT NULL Int, so a new object carries 0 here until it is set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")>  _
	Public Property Creator() As Integer
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull is False on a NOT NULL column, so a new row whose CreatedDate is still Nothing is
	''' rejected when it is submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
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
	''' Key of the MemberCore reference; setting the MemberCore property overwrites it with that
	''' member's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreAgent", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property MemberCoreAgent() As Decimal
		Get
			Return Me._MemberCoreAgent
		End Get
		Set
			If ((Me._MemberCoreAgent = value)  _
						= false) Then
				' The guard checks _MemberCore, the reference tied to this key, and not a field
				' named after the key.
				If Me._MemberCore.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreAgent = value
				Me.SendPropertyChanged("MemberCoreAgent")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Required text of up to 250 characters; Nothing fails on submit, as with CreatedDate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IP", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
	Public Property IP() As String
		Get
			Return Me._IP
		End Get
		Set
			If (String.Equals(Me._IP, value) = false) Then
				Me.SendPropertyChanging
				Me._IP = value
				Me.SendPropertyChanged("IP")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable key of the MW_GasDistanseType1 reference, so clearing that reference stores NULL
	''' here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasDistanseType", DbType:="SmallInt")>  _
	Public Property MW_GasDistanseType() As Nullable(Of Short)
		Get
			Return Me._MW_GasDistanseType
		End Get
		Set
			If (Me._MW_GasDistanseType.Equals(value) = false) Then
				' Passing the equality test is not enough: a different value still throws once
				' MW_GasDistanseType1 is loaded or assigned.
				If Me._MW_GasDistanseType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_GasDistanseType = value
				Me.SendPropertyChanged("MW_GasDistanseType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX), so there is no column length limit on this comment text.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(MAX)")>  _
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
	''' Nullable Int column; uses the same Nothing-versus-0 comparison as Modifier.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayValueMoney", DbType:="Int")>  _
	Public Property PayValueMoney() As Nullable(Of Integer)
		Get
			Return Me._PayValueMoney
		End Get
		Set
			If (Me._PayValueMoney.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PayValueMoney = value
				Me.SendPropertyChanged("PayValueMoney")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable key of the MW_Validation1 reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				' Throws before any event is raised, so a rejected write leaves no changing
				' notification behind.
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable SmallInt with no association or guard in this class, unlike the MW_ keys that have
	''' a reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasTariffType", DbType:="SmallInt")>  _
	Public Property MW_GasTariffType() As Nullable(Of Short)
		Get
			Return Me._MW_GasTariffType
		End Get
		Set
			If (Me._MW_GasTariffType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_GasTariffType = value
				Me.SendPropertyChanged("MW_GasTariffType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable SmallInt with no association here, so it can be set freely.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasResponsibility", DbType:="SmallInt")>  _
	Public Property BI_GasResponsibility() As Nullable(Of Short)
		Get
			Return Me._BI_GasResponsibility
		End Get
		Set
			If (Me._BI_GasResponsibility.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_GasResponsibility = value
				Me.SendPropertyChanged("BI_GasResponsibility")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable key of the BI_GasReport1 reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasReport", DbType:="SmallInt")>  _
	Public Property BI_GasReport() As Nullable(Of Short)
		Get
			Return Me._BI_GasReport
		End Get
		Set
			If (Me._BI_GasReport.Equals(value) = false) Then
				If Me._BI_GasReport1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_GasReport = value
				Me.SendPropertyChanged("BI_GasReport")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NOT NULL key of the MW_BuildingType1 reference; clearing that reference stores 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BuildingType", DbType:="SmallInt NOT NULL")>  _
	Public Property MW_BuildingType() As Short
		Get
			Return Me._MW_BuildingType
		End Get
		Set
			If ((Me._MW_BuildingType = value)  _
						= false) Then
				If Me._MW_BuildingType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_BuildingType = value
				Me.SendPropertyChanged("MW_BuildingType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain SmallInt column without an association or guard.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasRequestStause", DbType:="SmallInt NOT NULL")>  _
	Public Property MW_GasRequestStause() As Short
		Get
			Return Me._MW_GasRequestStause
		End Get
		Set
			If ((Me._MW_GasRequestStause = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._MW_GasRequestStause = value
				Me.SendPropertyChanged("MW_GasRequestStause")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int key of the BI_GasLightingType1 reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasLightingType", DbType:="Int")>  _
	Public Property BI_GasLightingType() As Nullable(Of Integer)
		Get
			Return Me._BI_GasLightingType
		End Get
		Set
			If (Me._BI_GasLightingType.Equals(value) = false) Then
				If Me._BI_GasLightingType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_GasLightingType = value
				Me.SendPropertyChanged("BI_GasLightingType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Limited to 250 characters by the column; longer text does not fit when the row is written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminComment", DbType:="NVarChar(250)")>  _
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
	''' Optional text of up to 250 characters with no association.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraNO", DbType:="NVarChar(250)")>  _
	Public Property ExtraNO() As String
		Get
			Return Me._ExtraNO
		End Get
		Set
			If (String.Equals(Me._ExtraNO, value) = false) Then
				Me.SendPropertyChanging
				Me._ExtraNO = value
				Me.SendPropertyChanged("ExtraNO")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds the GasRequestForm rows whose GasRequestCore column equals this row's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasRequestForm", Storage:="_GasRequestForms", ThisKey:="ID", OtherKey:="GasRequestCore")>  _
	Public Property GasRequestForms() As EntitySet(Of GasRequestForm)
		Get
			Return Me._GasRequestForms
		End Get
		Set
			' Assign replaces the collection's contents with the given items, and the attach and
			' detach callbacks run for the items added and removed.
			Me._GasRequestForms.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds the GasRequestParam rows whose GasRequestCore column matches ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasRequestParam", Storage:="_GasRequestParams", ThisKey:="ID", OtherKey:="GasRequestCore")>  _
	Public Property GasRequestParams() As EntitySet(Of GasRequestParam)
		Get
			Return Me._GasRequestParams
		End Get
		Set
			Me._GasRequestParams.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds the GasUnit rows whose GasRequestCore column matches ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasUnit", Storage:="_GasUnits", ThisKey:="ID", OtherKey:="GasRequestCore")>  _
	Public Property GasUnits() As EntitySet(Of GasUnit)
		Get
			Return Me._GasUnits
		End Get
		Set
			Me._GasUnits.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds the GasRequestCoreLog rows whose GasRequestCore column matches ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasRequestCoreLog", Storage:="_GasRequestCoreLogs", ThisKey:="ID", OtherKey:="GasRequestCore")>  _
	Public Property GasRequestCoreLogs() As EntitySet(Of GasRequestCoreLog)
		Get
			Return Me._GasRequestCoreLogs
		End Get
		Set
			Me._GasRequestCoreLogs.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds the GasModuleTariffTypeHistory rows whose GasRequestCore column matches ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasModuleTariffTypeHistory", Storage:="_GasModuleTariffTypeHistories", ThisKey:="ID", OtherKey:="GasRequestCore")>  _
	Public Property GasModuleTariffTypeHistories() As EntitySet(Of GasModuleTariffTypeHistory)
		Get
			Return Me._GasModuleTariffTypeHistories
		End Get
		Set
			Me._GasModuleTariffTypeHistories.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds the GasModule rows whose GasRequestCore column matches ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="GasRequestCore")>  _
	Public Property GasModules() As EntitySet(Of GasModule)
		Get
			Return Me._GasModules
		End Get
		Set
			Me._GasModules.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds the GasLightingTypeCollection rows whose GasRequestCore column matches ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasLightingTypeCollection", Storage:="_GasLightingTypeCollections", ThisKey:="ID", OtherKey:="GasRequestCore")>  _
	Public Property GasLightingTypeCollections() As EntitySet(Of GasLightingTypeCollection)
		Get
			Return Me._GasLightingTypeCollections
		End Get
		Set
			Me._GasLightingTypeCollections.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Parent reference that owns the key side: its ThisKey is the BI_GasLightingType column and it
	''' matches the parent's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasLightingType_GasRequestCore", Storage:="_BI_GasLightingType1", ThisKey:="BI_GasLightingType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GasLightingType1() As BI_GasLightingType
		Get
			Return Me._BI_GasLightingType1.Entity
		End Get
		Set
			' The old parent is captured first so it can be detached after the new value is known.
			Dim previousValue As BI_GasLightingType = Me._BI_GasLightingType1.Entity
			' Runs on a different object, or on any value if the reference was never loaded or
			' assigned; assigning even Nothing to an untouched reference therefore runs the body
			' and locks BI_GasLightingType against direct writes.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_GasLightingType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Clearing Entity before Remove means any call back into this setter during Remove
				' finds Nothing already stored and stops at the equality test.
				If (Not (previousValue) Is Nothing) Then
					Me._BI_GasLightingType1.Entity = Nothing
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._BI_GasLightingType1.Entity = value
				If (Not (value) Is Nothing) Then
					' The new parent's collection gains this row, then the key field is written
					' directly, bypassing the guarded key property. For example, a value with ID 3
					' leaves BI_GasLightingType at 3.
					value.GasRequestCores.Add(Me)
					Me._BI_GasLightingType = value.ID
				Else
					' The key is Nullable(Of Integer), so detaching stores NULL in the column.
					Me._BI_GasLightingType = Nothing
				End If
				' Only the reference's name is announced; the key field changed too but raises no
				' event of its own.
				Me.SendPropertyChanged("BI_GasLightingType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as BI_GasLightingType1, keyed on the NOT NULL SmallInt BI_GasRegionDetail.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasRegionDetail_GasRequestCore", Storage:="_BI_GasRegionDetail1", ThisKey:="BI_GasRegionDetail", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GasRegionDetail1() As BI_GasRegionDetail
		Get
			Return Me._BI_GasRegionDetail1.Entity
		End Get
		Set
			Dim previousValue As BI_GasRegionDetail = Me._BI_GasRegionDetail1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_GasRegionDetail1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_GasRegionDetail1.Entity = Nothing
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._BI_GasRegionDetail1.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasRequestCores.Add(Me)
					Me._BI_GasRegionDetail = value.ID
				Else
					' The target field is a non-nullable Short, so assigning Nothing here stores
					' 0.
					Me._BI_GasRegionDetail = Nothing
				End If
				Me.SendPropertyChanged("BI_GasRegionDetail1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference keyed on the nullable BI_GasReport column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasReport_GasRequestCore", Storage:="_BI_GasReport1", ThisKey:="BI_GasReport", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GasReport1() As BI_GasReport
		Get
			Return Me._BI_GasReport1.Entity
		End Get
		Set
			Dim previousValue As BI_GasReport = Me._BI_GasReport1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_GasReport1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_GasReport1.Entity = Nothing
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._BI_GasReport1.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasRequestCores.Add(Me)
					Me._BI_GasReport = value.ID
				Else
					Me._BI_GasReport = Nothing
				End If
				Me.SendPropertyChanged("BI_GasReport1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference keyed on the nullable MW_GasDistanseType column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasDistanseType_GasRequestCore", Storage:="_MW_GasDistanseType1", ThisKey:="MW_GasDistanseType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_GasDistanseType1() As MW_GasDistanseType
		Get
			Return Me._MW_GasDistanseType1.Entity
		End Get
		Set
			Dim previousValue As MW_GasDistanseType = Me._MW_GasDistanseType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_GasDistanseType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_GasDistanseType1.Entity = Nothing
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._MW_GasDistanseType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasRequestCores.Add(Me)
					Me._MW_GasDistanseType = value.ID
				Else
					Me._MW_GasDistanseType = Nothing
				End If
				Me.SendPropertyChanged("MW_GasDistanseType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference keyed on the nullable MW_Validation column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_GasRequestCore", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasRequestCores.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = Nothing
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference keyed on the Decimal BI_StepEvvilinCoreSystemType column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_StepEvvilinCoreSystemType_GasRequestCore", Storage:="_BI_StepEvvilinCoreSystemType1", ThisKey:="BI_StepEvvilinCoreSystemType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_StepEvvilinCoreSystemType1() As BI_StepEvvilinCoreSystemType
		Get
			Return Me._BI_StepEvvilinCoreSystemType1.Entity
		End Get
		Set
			Dim previousValue As BI_StepEvvilinCoreSystemType = Me._BI_StepEvvilinCoreSystemType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_StepEvvilinCoreSystemType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_StepEvvilinCoreSystemType1.Entity = Nothing
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._BI_StepEvvilinCoreSystemType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasRequestCores.Add(Me)
					Me._BI_StepEvvilinCoreSystemType = value.ID
				Else
					' CType(Nothing, Decimal) is 0, so clearing the reference leaves a 0 key in a
					' NOT NULL column rather than NULL.
					Me._BI_StepEvvilinCoreSystemType = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("BI_StepEvvilinCoreSystemType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference keyed on the SmallInt BI_GasRegion column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasRegion_GasRequestCore", Storage:="_BI_GasRegion1", ThisKey:="BI_GasRegion", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GasRegion1() As BI_GasRegion
		Get
			Return Me._BI_GasRegion1.Entity
		End Get
		Set
			Dim previousValue As BI_GasRegion = Me._BI_GasRegion1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_GasRegion1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_GasRegion1.Entity = Nothing
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._BI_GasRegion1.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasRequestCores.Add(Me)
					Me._BI_GasRegion = value.ID
				Else
					' The field is a non-nullable Short, so Nothing becomes 0.
					Me._BI_GasRegion = CType(Nothing,Short)
				End If
				Me.SendPropertyChanged("BI_GasRegion1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference keyed on the SmallInt MW_BuildingType column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BuildingType_GasRequestCore", Storage:="_MW_BuildingType1", ThisKey:="MW_BuildingType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_BuildingType1() As MW_BuildingType
		Get
			Return Me._MW_BuildingType1.Entity
		End Get
		Set
			Dim previousValue As MW_BuildingType = Me._MW_BuildingType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_BuildingType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_BuildingType1.Entity = Nothing
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._MW_BuildingType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasRequestCores.Add(Me)
					Me._MW_BuildingType = value.ID
				Else
					Me._MW_BuildingType = CType(Nothing,Short)
				End If
				Me.SendPropertyChanged("MW_BuildingType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference keyed on the Decimal OwnerGasRequest column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerGasRequest_GasRequestCore", Storage:="_OwnerGasRequest1", ThisKey:="OwnerGasRequest", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerGasRequest1() As OwnerGasRequest
		Get
			Return Me._OwnerGasRequest1.Entity
		End Get
		Set
			Dim previousValue As OwnerGasRequest = Me._OwnerGasRequest1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerGasRequest1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._OwnerGasRequest1.Entity = Nothing
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._OwnerGasRequest1.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasRequestCores.Add(Me)
					Me._OwnerGasRequest = value.ID
				Else
					' Clearing the parent leaves 0 in the NOT NULL key.
					Me._OwnerGasRequest = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("OwnerGasRequest1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference whose ThisKey is MemberCoreAgent; it follows the same detach, attach and
	''' copy-ID order as the references above.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasRequestCore", Storage:="_MemberCore", ThisKey:="MemberCoreAgent", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.GasRequestCores.Remove(Me)
				End If
				Me._MemberCore.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasRequestCores.Add(Me)
					' Copies the member's ID into _MemberCoreAgent, so the MemberCoreAgent
					' property reflects the new parent without going through its guard.
					Me._MemberCoreAgent = value.ID
				Else
					Me._MemberCoreAgent = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised by SendPropertyChanging just before any mapped value, reference or child collection
	''' changes.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised by SendPropertyChanged after a scalar or reference property has changed; the
	''' collection callbacks do not raise it.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a subclass can add behaviour, but every setter and callback here goes through
	''' it before writing.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the delegate field Visual Basic generates for the event; it is
		' Nothing when no handler is attached, and in that case nothing is raised.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, this one names the property, with a new arguments object built on
	''' each call.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the GasRequestForms set when a form is added. It marks this row as changing, then
	''' sets the child's GasRequestCore1 so the child's side of the association points here.
	''' </summary>
	Private Sub attach_GasRequestForms(ByVal entity As GasRequestForm)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Me
	End Sub
	
	''' <summary>
	''' Called when a form is removed from the set; it clears the child's GasRequestCore1.
	''' </summary>
	Private Sub detach_GasRequestForms(ByVal entity As GasRequestForm)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Nothing
	End Sub
	
	''' <summary>
	''' Same attach step for GasRequestParams.
	''' </summary>
	Private Sub attach_GasRequestParams(ByVal entity As GasRequestParam)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Me
	End Sub
	
	''' <summary>
	''' Same detach step for GasRequestParams.
	''' </summary>
	Private Sub detach_GasRequestParams(ByVal entity As GasRequestParam)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach step for GasUnits; runs for each unit added, including those added by Assign.
	''' </summary>
	Private Sub attach_GasUnits(ByVal entity As GasUnit)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Me
	End Sub
	
	''' <summary>
	''' Detach step for GasUnits.
	''' </summary>
	Private Sub detach_GasUnits(ByVal entity As GasUnit)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach step for GasRequestCoreLogs.
	''' </summary>
	Private Sub attach_GasRequestCoreLogs(ByVal entity As GasRequestCoreLog)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Me
	End Sub
	
	''' <summary>
	''' Detach step for GasRequestCoreLogs.
	''' </summary>
	Private Sub detach_GasRequestCoreLogs(ByVal entity As GasRequestCoreLog)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach step for GasModuleTariffTypeHistories.
	''' </summary>
	Private Sub attach_GasModuleTariffTypeHistories(ByVal entity As GasModuleTariffTypeHistory)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Me
	End Sub
	
	''' <summary>
	''' Detach step for GasModuleTariffTypeHistories.
	''' </summary>
	Private Sub detach_GasModuleTariffTypeHistories(ByVal entity As GasModuleTariffTypeHistory)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach step for GasModules.
	''' </summary>
	Private Sub attach_GasModules(ByVal entity As GasModule)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Me
	End Sub
	
	''' <summary>
	''' Detach step for GasModules.
	''' </summary>
	Private Sub detach_GasModules(ByVal entity As GasModule)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach step for GasLightingTypeCollections.
	''' </summary>
	Private Sub attach_GasLightingTypeCollections(ByVal entity As GasLightingTypeCollection)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Me
	End Sub
	
	''' <summary>
	''' Detach step for GasLightingTypeCollections.
	''' </summary>
	Private Sub detach_GasLightingTypeCollections(ByVal entity As GasLightingTypeCollection)
		Me.SendPropertyChanging
		entity.GasRequestCore1 = Nothing
	End Sub
	
	
	''' <summary>
	''' The Extra_ properties carry no Column attribute, so LINQ to SQL neither loads nor saves
	''' them, and setting them raises no change events and does not mark the row as changed; they
	''' hold only what other code assigns.
	''' </summary>
	Public Property Extra_BI_GasUsageType As String
	
	Public Property Extra_IdenUser As String
	
	Public Property Extra_BI_GasPipeType As String
	
	Public Property Extra_MW_GasTariffType As String
	
	Public Property Extra_UnitNos As String
	
	
	''' <summary>
	''' Stored as text like most Extra_ values, with no conversion or validation here.
	''' </summary>
	Public Property Extra_GasVersion As String
	
	
	Public Property Extra_ModuleNo As String
	
	
	Public Property Extra_BI_GasConsumeType As String
	
	
	Public Property Extra_ModuleMetraj As String
	
	
	Public Property Extra_ModuleCapacity As String
	
	
	Public Property Extra_BI_GasModuleType As String
	
	
	''' <summary>
	''' Latitude and longitude are kept as strings, so any numeric parsing is left to whoever reads
	''' them.
	''' </summary>
	Public Property Extra_Lat As String
	
	
	Public Property Extra_Lng As String
	
	
	Public Property Extra_InspectCode As String
	
	
	Public Property Extra_Code As String
	
	Public Property Extra_ValueMoney As String

	Public Property Extra_MW_GasModuleStep As String

	Public Property Extra_ProjectNID As String

	Public Property Extra_RequestDate As String

	Public Property Extra_MW_PaySanadGas As String

	Public Property Extra_MobileOwner As String

	Public Property Extra_LetterNO As String

	Public Property Extra_GasTariff As String

	''' <summary>
	''' Text form only, held apart from the mapped MemberCoreAgent key, and never synced with it.
	''' </summary>
	Public Property Extra_MemberCoreAgentID As String

	Public Property Extra_OwnerFullName As String
	Public Property Extra_MW_GasModuleValueMoneyType As String

	''' <summary>
	''' A string rather than a Boolean, so whatever text is put here is what callers test against.
	''' </summary>
	Public Property Extra_ISEditMode As String

	Public Property Extra_BI_StructureType As String
	Public Property Extra_RefNo As String
	Public Property Extra_Description As String
	Public Property Extra_CountFloor As String
	Public Property Extra_MainMetraj As String

	''' <summary>
	''' One of the few Extra_ values that is a nullable number rather than text; it is Nothing until
	''' assigned.
	''' </summary>
	Public Property Extra_BI_City As Nullable(Of Integer)
	Public Property Extra_PhoneProject As String
	Public Property Extra_PostalCode As String
	''' <summary>
	''' Nullable Integer like Extra_BI_City, so unset and 0 can be told apart.
	''' </summary>
	Public Property Extra_MW_OwnerProjectIncludeUnderFloor As Nullable(Of Integer)
	Public Property Extra_UnderFloor As Nullable(Of Integer)

	''' <summary>
	''' Last unmapped property; like the rest, it is lost when the row is read back from the
	''' database.
	''' </summary>
	Public Property Extra_AddressProject As String
End Class
