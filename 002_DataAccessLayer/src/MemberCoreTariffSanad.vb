' Maps one row of the dbo.MemberCoreTariffSanad table for LINQ to SQL, keeping each column in a
' private field behind a property that raises PropertyChanging before a write and PropertyChanged
' after it, which a DataContext uses to track edits for SubmitChanges. Each foreign-key column has
' a matching object property backed by an EntityRef, and the two are kept in step: assigning the
' object rewrites the key, while writing the key directly is refused once the object has been
' loaded or assigned. The table refers to itself through ParentID, so a row can have a parent
' (MemberCoreTariffSanad) and children (MemberCoreTariffSanads). Child collections use attach and
' detach callbacks, so adding to or removing from a collection also sets or clears the
' back-reference on the other side. The six public Extra_ fields carry no Column attribute, so
' LINQ to SQL never reads them from the table or writes them to it.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' The Table attribute binds this class to dbo.MemberCoreTariffSanad, so DataContext.GetTable(Of
''' MemberCoreTariffSanad) queries and updates that table.
''' </summary>
<Table(Name:="dbo.MemberCoreTariffSanad")>  _
Public Class MemberCoreTariffSanad
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A PropertyChanging event with an empty property name means the object as a whole is about to
	''' change. One shared instance is reused by every setter of every instance, so no allocation
	''' happens per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Holds the identity key. It stays at the Decimal default of 0 on a new object until an insert
	''' is submitted.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Nullable key fields such as this one map Nothing to SQL NULL. The matching EntityRef setter
	''' rewrites them directly, bypassing the guarded public property.
	''' </summary>
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _BI_MemberSanadTariff As System.Nullable(Of Integer)
	
	Private _MemberCoreActivity As System.Nullable(Of Decimal)
	
	Private _BI_TariffGroupProject As System.Nullable(Of Integer)
	
	Private _PricePerMeter As System.Nullable(Of Integer)
	
	Private _ProjectCapacity As System.Nullable(Of Integer)
	
	''' <summary>
	''' Decimal(18,2) keeps two digits after the point, so the database stores a value set here with
	''' more digits at that scale.
	''' </summary>
	Private _SanadCapacity As System.Nullable(Of Decimal)
	
	Private _SanadValue As System.Nullable(Of Long)
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _ProjectNIDCopy As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Date and time are stored as free text of up to 50 characters. The class does no parsing or
	''' format check on them.
	''' </summary>
	Private _SanadDate As String
	
	Private _SanadTime As String
	
	Private _MW_MemberSanadValue As System.Nullable(Of Short)
	
	Private _RealSanadValue As System.Nullable(Of Long)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' NChar(10) is fixed length. SQL Server pads shorter values with trailing spaces, so a value
	''' read back can differ from the one that was set.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _UserComment As String
	
	Private _ReferenceId As String
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _FishNumber As String
	
	Private _FileUrl As String
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	''' <summary>
	''' Key of the parent row in this same table. It is guarded by _MemberCoreTariffSanad, not by a
	''' field with a 1 suffix.
	''' </summary>
	Private _ParentID As System.Nullable(Of Decimal)
	
	Private _RefNo As String
	
	Private _FishNO As String
	
	Private _MemberProfile As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Payment rows whose MemberCoreTariffSanad column equals this row's ID. It is created in the
	''' constructor with attach and detach callbacks.
	''' </summary>
	Private _MemberCorePayments As EntitySet(Of MemberCorePayment)
	
	''' <summary>
	''' Child rows of this table whose ParentID equals this row's ID.
	''' </summary>
	Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)
	
	''' <summary>
	''' The parent row. It is the object side of ParentID.
	''' </summary>
	Private _MemberCoreTariffSanad As EntityRef(Of MemberCoreTariffSanad)
	
	''' <summary>
	''' The 1 suffix separates each object reference from the key property of the same base name. An
	''' EntityRef reports HasLoadedOrAssignedValue as False until it is loaded or assigned.
	''' </summary>
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberSanadValue1 As EntityRef(Of MW_MemberSanadValue)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _BI_MemberSanadTariff1 As EntityRef(Of BI_MemberSanadTariff)
	
	Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)
	
	Private _BI_TariffGroupProject1 As EntityRef(Of BI_TariffGroupProject)
	
	Private _MemberCoreActivity1 As EntityRef(Of MemberCoreActivity)
	
	Private _MemberProfile1 As EntityRef(Of MemberProfile)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Unmapped fields. Values set here exist only in memory and are lost when the row is re-read
	''' from the database.
	''' </summary>
	Public Extra_TerminalNumber As String
	
	Public Extra_MarChantID As String
	
	Public Extra_AccountNumber As String
	
	Public Extra_UserName As String
	
	Public Extra_PassWord As String
	
	Public Extra_MemberProfile As String
	
	''' <summary>
	''' Both EntitySets get callbacks, so changing either collection updates the other entity's
	''' reference. Each EntityRef is reset to its default state, which counts as neither loaded nor
	''' assigned, so the key properties can still be set freely until a related object is attached.
	''' </summary>
	Public Sub New()
		Me._MemberCorePayments = New EntitySet(Of MemberCorePayment)(AddressOf Me.attach_MemberCorePayments, AddressOf Me.detach_MemberCorePayments)
		Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
		Me._MemberCoreTariffSanad = Nothing
		Me._MW_MemberCourse1 = Nothing
		Me._MW_MemberSanadValue1 = Nothing
		Me._MW_MemberTask1 = Nothing
		Me._BI_MemberSanadTariff1 = Nothing
		Me._ProjectNIDCopy1 = Nothing
		Me._BI_TariffGroupProject1 = Nothing
		Me._MemberCoreActivity1 = Nothing
		Me._MemberProfile1 = Nothing
		Me._ProjectNID1 = Nothing
		Me._MemberCore1 = Nothing
	End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert makes the DataContext read the identity value back into
	''' _ID after it inserts the row. A new object therefore shows 0 until SubmitChanges completes.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Events fire only when the value really differs, so assigning the current value
			' leaves the entity unmarked as changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key column for the related MemberCore row. Its object side is MemberCore1.
	''' </summary>
	<Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' Nullable(Of T).Equals treats two Nothing values as equal and Nothing against a value
			' as different, so clearing a set key counts as a change.
			If (Me._MemberCore.Equals(value) = false) Then
				' Once MemberCore1 is loaded or assigned, the key can change only through
				' MemberCore1. For example, after MemberCore1 is set to an object with ID 7,
				' setting MemberCore to 8 throws, while setting it to 7 passes because the
				' equality check skips the body.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				' PropertyChanging is raised before the field is written, so a change tracker
				' listening to it can capture the original values first.
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_MemberSanadTariff", DbType:="Int")>  _
	Public Property BI_MemberSanadTariff() As System.Nullable(Of Integer)
		Get
			Return Me._BI_MemberSanadTariff
		End Get
		Set
			' Same guard as MemberCore, here against BI_MemberSanadTariff1.
			If (Me._BI_MemberSanadTariff.Equals(value) = false) Then
				If Me._BI_MemberSanadTariff1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_MemberSanadTariff = value
				Me.SendPropertyChanged("BI_MemberSanadTariff")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberCoreActivity", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreActivity() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreActivity
		End Get
		Set
			If (Me._MemberCoreActivity.Equals(value) = false) Then
				If Me._MemberCoreActivity1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreActivity = value
				Me.SendPropertyChanged("MemberCoreActivity")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_TariffGroupProject", DbType:="Int")>  _
	Public Property BI_TariffGroupProject() As System.Nullable(Of Integer)
		Get
			Return Me._BI_TariffGroupProject
		End Get
		Set
			If (Me._BI_TariffGroupProject.Equals(value) = false) Then
				If Me._BI_TariffGroupProject1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_TariffGroupProject = value
				Me.SendPropertyChanged("BI_TariffGroupProject")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain data column with no related object, so there is no foreign-key guard.
	''' </summary>
	<Column(Storage:="_PricePerMeter", DbType:="Int")>  _
	Public Property PricePerMeter() As System.Nullable(Of Integer)
		Get
			Return Me._PricePerMeter
		End Get
		Set
			If (Me._PricePerMeter.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PricePerMeter = value
				Me.SendPropertyChanged("PricePerMeter")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ProjectCapacity", DbType:="Int")>  _
	Public Property ProjectCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._ProjectCapacity
		End Get
		Set
			If (Me._ProjectCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectCapacity = value
				Me.SendPropertyChanged("ProjectCapacity")
			End If
		End Set
	End Property
	
	<Column(Storage:="_SanadCapacity", DbType:="Decimal(18,2)")>  _
	Public Property SanadCapacity() As System.Nullable(Of Decimal)
		Get
			Return Me._SanadCapacity
		End Get
		Set
			If (Me._SanadCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SanadCapacity = value
				Me.SendPropertyChanged("SanadCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' BigInt maps to Long. No code here relates SanadValue to RealSanadValue or to the capacity
	''' columns.
	''' </summary>
	<Column(Storage:="_SanadValue", DbType:="BigInt")>  _
	Public Property SanadValue() As System.Nullable(Of Long)
		Get
			Return Me._SanadValue
		End Get
		Set
			If (Me._SanadValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SanadValue = value
				Me.SendPropertyChanged("SanadValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Guarded by ProjectNID1. ProjectNIDCopy below is a separate key to a separate type, and the
	''' two are not kept equal.
	''' </summary>
	<Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			If (Me._ProjectNID.Equals(value) = false) Then
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNIDCopy
		End Get
		Set
			If (Me._ProjectNIDCopy.Equals(value) = false) Then
				If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ProjectNIDCopy = value
				Me.SendPropertyChanged("ProjectNIDCopy")
			End If
		End Set
	End Property
	
	<Column(Storage:="_SanadDate", DbType:="NVarChar(50)")>  _
	Public Property SanadDate() As String
		Get
			Return Me._SanadDate
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side. Nothing and any non-Nothing
			' string compare unequal, so switching between them fires the events.
			If (String.Equals(Me._SanadDate, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadDate = value
				Me.SendPropertyChanged("SanadDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_SanadTime", DbType:="NVarChar(50)")>  _
	Public Property SanadTime() As String
		Get
			Return Me._SanadTime
		End Get
		Set
			If (String.Equals(Me._SanadTime, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadTime = value
				Me.SendPropertyChanged("SanadTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short. The related MW_MemberSanadValue must therefore have a Short ID,
	''' which MW_MemberSanadValue1 copies in.
	''' </summary>
	<Column(Storage:="_MW_MemberSanadValue", DbType:="SmallInt")>  _
	Public Property MW_MemberSanadValue() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberSanadValue
		End Get
		Set
			If (Me._MW_MemberSanadValue.Equals(value) = false) Then
				If Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberSanadValue = value
				Me.SendPropertyChanged("MW_MemberSanadValue")
			End If
		End Set
	End Property
	
	<Column(Storage:="_RealSanadValue", DbType:="BigInt")>  _
	Public Property RealSanadValue() As System.Nullable(Of Long)
		Get
			Return Me._RealSanadValue
		End Get
		Set
			If (Me._RealSanadValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RealSanadValue = value
				Me.SendPropertyChanged("RealSanadValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Modifier and Creator are plain Int columns with no association, so any integer is accepted
	''' and nothing is checked against another table.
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
	''' The column allows up to 2500 characters. The length is not checked here, so a longer string
	''' reaches the database as is.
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
	
	<Column(Storage:="_ReferenceId", DbType:="NVarChar(250)")>  _
	Public Property ReferenceId() As String
		Get
			Return Me._ReferenceId
		End Get
		Set
			If (String.Equals(Me._ReferenceId, value) = false) Then
				Me.SendPropertyChanging
				Me._ReferenceId = value
				Me.SendPropertyChanged("ReferenceId")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Guarded by MW_MemberTask1 in the same way as the other key columns.
	''' </summary>
	<Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	''' <summary>
	''' FishNumber and FishNO (below) are separate columns of the same size. Nothing in this class
	''' copies one into the other.
	''' </summary>
	<Column(Storage:="_FishNumber", DbType:="NVarChar(250)")>  _
	Public Property FishNumber() As String
		Get
			Return Me._FishNumber
		End Get
		Set
			If (String.Equals(Me._FishNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._FishNumber = value
				Me.SendPropertyChanged("FishNumber")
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
	
	<Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Self-reference key. It is refused once the MemberCoreTariffSanad parent reference has been
	''' loaded or assigned.
	''' </summary>
	<Column(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
	Public Property ParentID() As System.Nullable(Of Decimal)
		Get
			Return Me._ParentID
		End Get
		Set
			If (Me._ParentID.Equals(value) = false) Then
				' The guard uses _MemberCoreTariffSanad because that EntityRef is the object side
				' of ParentID.
				If Me._MemberCoreTariffSanad.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ParentID = value
				Me.SendPropertyChanged("ParentID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_RefNo", DbType:="NVarChar(50)")>  _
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
	
	<Column(Storage:="_MemberProfile", DbType:="Decimal(36,0)")>  _
	Public Property MemberProfile() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberProfile
		End Get
		Set
			If (Me._MemberProfile.Equals(value) = false) Then
				If Me._MemberProfile1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberProfile = value
				Me.SendPropertyChanged("MemberProfile")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This row's ID is matched against each payment's MemberCoreTariffSanad column. This side
	''' holds no foreign key.
	''' </summary>
	<Association(Name:="MemberCoreTariffSanad_MemberCorePayment", Storage:="_MemberCorePayments", ThisKey:="ID", OtherKey:="MemberCoreTariffSanad")>  _
	Public Property MemberCorePayments() As EntitySet(Of MemberCorePayment)
		Get
			Return Me._MemberCorePayments
		End Get
		Set
			' Assign replaces the collection's contents with those of value. The EntitySet runs
			' detach_MemberCorePayments for each item removed and attach_MemberCorePayments for
			' each item added, which rewrites the payments' own references.
			Me._MemberCorePayments.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Children found by matching their ParentID against this row's ID. The same association name
	''' appears on the parent property below, pairing the two ends.
	''' </summary>
	<Association(Name:="MemberCoreTariffSanad_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="ParentID")>  _
	Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
		Get
			Return Me._MemberCoreTariffSanads
		End Get
		Set
			Me._MemberCoreTariffSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this end as the one holding the key, ParentID. Setting this property
	''' moves the row between parents' MemberCoreTariffSanads collections.
	''' </summary>
	<Association(Name:="MemberCoreTariffSanad_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanad", ThisKey:="ParentID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreTariffSanad() As MemberCoreTariffSanad
		Get
			Return Me._MemberCoreTariffSanad.Entity
		End Get
		Set
			Dim previousValue As MemberCoreTariffSanad = Me._MemberCoreTariffSanad.Entity
			' The body also runs when the values are equal but the reference was never loaded or
			' assigned. Setting Nothing on a fresh object therefore still marks it assigned, and
			' later direct writes to ParentID with a new value throw.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreTariffSanad.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Entity is cleared before Remove. Remove calls the old parent's detach callback,
				' which sets this property to Nothing again; that nested call sees no change on an
				' assigned reference and returns instead of recursing.
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreTariffSanad.Entity = Nothing
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				' Entity is set before Add for the same reason. The attach callback assigns this
				' same parent back, and the nested call finds it equal and stops.
				Me._MemberCoreTariffSanad.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					' The field is written directly because the ParentID setter would now throw.
					' If the parent is still unsaved, its ID is 0 at this point.
					Me._ParentID = value.ID
				Else
					' Assigning Nothing detaches the row and clears ParentID to NULL.
					Me._ParentID = CType(Nothing,System.Nullable(Of Decimal))
				End If
				' The change is reported under the object property's name, not the key column's.
				Me.SendPropertyChanged("MemberCoreTariffSanad")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same detach, attach and key-copy pattern as the parent property. MW_MemberCourse exposes its
	''' own MemberCoreTariffSanads collection, and its Short ID is copied into _MW_MemberCourse.
	''' </summary>
	<Association(Name:="MW_MemberCourse_MemberCoreTariffSanad", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for MW_MemberSanadValue, with a Short key.
	''' </summary>
	<Association(Name:="MW_MemberSanadValue_MemberCoreTariffSanad", Storage:="_MW_MemberSanadValue1", ThisKey:="MW_MemberSanadValue", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberSanadValue1() As MW_MemberSanadValue
		Get
			Return Me._MW_MemberSanadValue1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberSanadValue = Me._MW_MemberSanadValue1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberSanadValue1.Entity = Nothing
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._MW_MemberSanadValue1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._MW_MemberSanadValue = value.ID
				Else
					Me._MW_MemberSanadValue = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberSanadValue1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for MW_MemberTask. Clearing it sets MW_MemberTask to NULL.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreTariffSanad", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for BI_MemberSanadTariff, with an Integer key.
	''' </summary>
	<Association(Name:="BI_MemberSanadTariff_MemberCoreTariffSanad", Storage:="_BI_MemberSanadTariff1", ThisKey:="BI_MemberSanadTariff", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_MemberSanadTariff1() As BI_MemberSanadTariff
		Get
			Return Me._BI_MemberSanadTariff1.Entity
		End Get
		Set
			Dim previousValue As BI_MemberSanadTariff = Me._BI_MemberSanadTariff1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_MemberSanadTariff1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_MemberSanadTariff1.Entity = Nothing
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._BI_MemberSanadTariff1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._BI_MemberSanadTariff = value.ID
				Else
					Me._BI_MemberSanadTariff = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_MemberSanadTariff1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for ProjectNIDCopy. It is independent of ProjectNID1, so the two may point at
	''' unrelated rows.
	''' </summary>
	<Association(Name:="ProjectNIDCopy_MemberCoreTariffSanad", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNIDCopy1() As ProjectNIDCopy
		Get
			Return Me._ProjectNIDCopy1.Entity
		End Get
		Set
			Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ProjectNIDCopy1.Entity = Nothing
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._ProjectNIDCopy1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._ProjectNIDCopy = value.ID
				Else
					Me._ProjectNIDCopy = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNIDCopy1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for BI_TariffGroupProject, with an Integer key.
	''' </summary>
	<Association(Name:="BI_TariffGroupProject_MemberCoreTariffSanad", Storage:="_BI_TariffGroupProject1", ThisKey:="BI_TariffGroupProject", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_TariffGroupProject1() As BI_TariffGroupProject
		Get
			Return Me._BI_TariffGroupProject1.Entity
		End Get
		Set
			Dim previousValue As BI_TariffGroupProject = Me._BI_TariffGroupProject1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_TariffGroupProject1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_TariffGroupProject1.Entity = Nothing
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._BI_TariffGroupProject1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._BI_TariffGroupProject = value.ID
				Else
					Me._BI_TariffGroupProject = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_TariffGroupProject1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for MemberCoreActivity, with a Decimal key.
	''' </summary>
	<Association(Name:="MemberCoreActivity_MemberCoreTariffSanad", Storage:="_MemberCoreActivity1", ThisKey:="MemberCoreActivity", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreActivity1() As MemberCoreActivity
		Get
			Return Me._MemberCoreActivity1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreActivity = Me._MemberCoreActivity1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreActivity1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreActivity1.Entity = Nothing
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._MemberCoreActivity1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._MemberCoreActivity = value.ID
				Else
					Me._MemberCoreActivity = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreActivity1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for MemberProfile. The unmapped Extra_MemberProfile string is not touched here.
	''' </summary>
	<Association(Name:="MemberProfile_MemberCoreTariffSanad", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberProfile1() As MemberProfile
		Get
			Return Me._MemberProfile1.Entity
		End Get
		Set
			Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberProfile1.Entity = Nothing
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._MemberProfile1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._MemberProfile = value.ID
				Else
					Me._MemberProfile = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberProfile1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for ProjectNID, with a Decimal key.
	''' </summary>
	<Association(Name:="ProjectNID_MemberCoreTariffSanad", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for MemberCore. Assigning it is the only way to change MemberCore once the
	''' object side is loaded.
	''' </summary>
	<Association(Name:="MemberCore_MemberCoreTariffSanad", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreTariffSanads.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreTariffSanads.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised once before any mapped value changes, always with the shared empty-name arguments.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after a change with the changed property's name. For association properties that name
	''' is the object property, such as MemberCore1.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChangingEvent is the hidden backing field Visual Basic creates for the event.
	''' Checking it skips the raise when nothing is subscribed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike PropertyChanging, this creates new arguments per call so listeners receive the
	''' specific property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the EntitySet when a payment is added. It marks this row as changing, then sets
	''' the payment's MemberCoreTariffSanad1, whose setter writes the payment's key from this row's
	''' ID.
	''' </summary>
	Private Sub attach_MemberCorePayments(ByVal entity As MemberCorePayment)
		Me.SendPropertyChanging
		entity.MemberCoreTariffSanad1 = Me
	End Sub
	
	''' <summary>
	''' Called when a payment is removed. It clears the payment's reference, which sets the
	''' payment's key to NULL rather than deleting the payment.
	''' </summary>
	Private Sub detach_MemberCorePayments(ByVal entity As MemberCorePayment)
		Me.SendPropertyChanging
		entity.MemberCoreTariffSanad1 = Nothing
	End Sub
	
	''' <summary>
	''' Called when a child is added to MemberCoreTariffSanads. Setting the child's parent runs the
	''' setter above, which also writes the child's ParentID.
	''' </summary>
	Private Sub attach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		entity.MemberCoreTariffSanad = Me
	End Sub
	
	''' <summary>
	''' Called when a child is removed. The child's ParentID becomes NULL, and the child row itself
	''' stays in the table.
	''' </summary>
	Private Sub detach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		entity.MemberCoreTariffSanad = Nothing
	End Sub
End Class
