' Maps one row of the dbo.BI_ProjectLicType table to an object that LINQ to SQL can load, track
' and save. Each scalar property wraps a private field and, on a real change, raises
' PropertyChanging before the write and PropertyChanged after it, so listeners see the old state
' first. Several SmallInt columns are foreign keys that are also reachable as EntityRef navigation
' properties, and each pair shares one field. Setting the navigation property rewrites the key
' field, while setting the key after the reference is loaded or assigned throws. Five EntitySet
' collections hold rows of other tables whose key points back at ID, and private attach and detach
' callbacks update each child's back-reference as entries are added or removed. Option Strict Off
' lets implicit conversions compile without CType and defers their checks to run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The attributes tell LINQ to SQL which table and columns to use. The two interfaces let a
''' DataContext, or any bound consumer, learn of edits through events raised by the setters.
''' </summary>
<Table(Name:="dbo.BI_ProjectLicType")>  _
Public Class BI_ProjectLicType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' This one shared instance, with an empty property name, is passed to every PropertyChanging
	''' event, so no object is allocated per change. Handlers cannot tell from it which property is
	''' about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Identity key. The ThisKey of every child collection below refers to it.
	''' </summary>
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	''' <summary>
	''' Backing field for a foreign key. The MW_ProjectLicCalcType1 navigation setter also writes
	''' it, copying the referenced entity's ID here.
	''' </summary>
	Private _MW_ProjectLicCalcType As Nullable(Of Short)
	
	Private _PercentProject As Nullable(Of Integer)
	
	Private _Modifier As Nullable(Of Integer)
	
	''' <summary>
	''' The date columns are kept as text: ModifiedDate and CreatedDate map to NChar(10), BeginDate
	''' and EndDate to NVarChar(250). Nothing in this class parses or checks their format.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_ProjectLicTaskType As Nullable(Of Short)
	
	Private _MW_ProjectCalcGroupType As Nullable(Of Short)
	
	''' <summary>
	''' Two associations share this column as their key, MW_ProjectTaskByMetraj1 and
	''' MW_ProjectTaskByMetraj11. Assigning either navigation property overwrites the value the
	''' other is joined on.
	''' </summary>
	Private _MW_ProjectTaskByMetraj As Nullable(Of Short)
	
	Private _PercentProjectS As Nullable(Of Integer)
	
	Private _PercentProjectD As Nullable(Of Integer)
	
	''' <summary>
	''' Unlike the other MW_ keys, this column has no EntityRef in this class, so its setter has no
	''' foreign-key guard.
	''' </summary>
	Private _MW_ESIOwneType As Nullable(Of Short)
	
	Private _MaxMetraj As Nullable(Of Integer)
	
	Private _PercentProjectEffS As Nullable(Of Integer)
	
	Private _PercentProjectEffD As Nullable(Of Integer)
	
	Private _BeginDate As String
	
	Private _EndDate As String
	
	Private _MW_LicTypeS As Nullable(Of Short)
	
	Private _MW_LicTypeD As Nullable(Of Short)
	
	Private _MaxES As Nullable(Of Short)
	
	Private _MaxED As Nullable(Of Short)
	
	Private _MaxOwner As Nullable(Of Short)
	
	Private _MW_TariffCoffType As Nullable(Of Short)
	
	Private _MaxMetrajForScore As Nullable(Of Short)
	
	''' <summary>
	''' Plain Int column with no navigation property here, so any value can be set at any time.
	''' </summary>
	Private _BI_City As Nullable(Of Integer)
	
	Private _ExtraID As Nullable(Of Integer)
	
	Private _MW_ProjectLICType As Nullable(Of Short)
	
	''' <summary>
	''' Child collections. The constructor creates each one with attach and detach callbacks, and
	''' the DataContext fills them when they are read.
	''' </summary>
	Private _ProjectNIDHistories As EntitySet(Of ProjectNIDHistory)
	
	Private _ProjectNIDConfirms As EntitySet(Of ProjectNIDConfirm)
	
	Private _MemberCoreSanadExceptionTemplates As EntitySet(Of MemberCoreSanadExceptionTemplate)
	
	Private _TaskTemplateByProjectLicTypes As EntitySet(Of TaskTemplateByProjectLicType)
	
	Private _ProjectNIDs As EntitySet(Of ProjectNID)
	
	''' <summary>
	''' There are two references to MW_LicType. _MW_LicType follows MW_LicTypeS and _MW_LicType1
	''' follows MW_LicTypeD, and each registers this row in a different collection on the target:
	''' BI_ProjectLicTypes and BI_ProjectLicTypes1.
	''' </summary>
	Private _MW_LicType As EntityRef(Of MW_LicType)
	
	Private _MW_LicType1 As EntityRef(Of MW_LicType)
	
	Private _MW_ProjectCalcGroupType1 As EntityRef(Of MW_ProjectCalcGroupType)
	
	Private _MW_ProjectLicCalcType1 As EntityRef(Of MW_ProjectLicCalcType)
	
	Private _MW_ProjectLicTaskType1 As EntityRef(Of MW_ProjectLicTaskType)
	
	Private _MW_ProjectTaskByMetraj1 As EntityRef(Of MW_ProjectTaskByMetraj)
	
	''' <summary>
	''' Reference of type MW_ProjectTaskByMetraj1, keyed by the same column as
	''' _MW_ProjectTaskByMetraj1.
	''' </summary>
	Private _MW_ProjectTaskByMetraj11 As EntityRef(Of MW_ProjectTaskByMetraj1)
	
	Private _MW_TariffCoffType1 As EntityRef(Of MW_TariffCoffType)
	
	Private _MW_ProjectLICType1 As EntityRef(Of MW_ProjectLICType)
	
	''' <summary>
	''' Wires each child collection to its callbacks, so adding or removing a child updates that
	''' child's back-reference to this row.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._ProjectNIDHistories = New EntitySet(Of ProjectNIDHistory)(AddressOf Me.attach_ProjectNIDHistories, AddressOf Me.detach_ProjectNIDHistories)
		Me._ProjectNIDConfirms = New EntitySet(Of ProjectNIDConfirm)(AddressOf Me.attach_ProjectNIDConfirms, AddressOf Me.detach_ProjectNIDConfirms)
		Me._MemberCoreSanadExceptionTemplates = New EntitySet(Of MemberCoreSanadExceptionTemplate)(AddressOf Me.attach_MemberCoreSanadExceptionTemplates, AddressOf Me.detach_MemberCoreSanadExceptionTemplates)
		Me._TaskTemplateByProjectLicTypes = New EntitySet(Of TaskTemplateByProjectLicType)(AddressOf Me.attach_TaskTemplateByProjectLicTypes, AddressOf Me.detach_TaskTemplateByProjectLicTypes)
		Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
		' EntityRef is a structure. Its default value holds no entity and reports
		' HasLoadedOrAssignedValue as False, so each foreign-key scalar can be set freely until
		' its reference is loaded or assigned. For the same reason, the first navigation
		' assignment always goes through.
		Me._MW_LicType = CType(Nothing,EntityRef(Of MW_LicType))
		Me._MW_LicType1 = CType(Nothing,EntityRef(Of MW_LicType))
		Me._MW_ProjectCalcGroupType1 = CType(Nothing,EntityRef(Of MW_ProjectCalcGroupType))
		Me._MW_ProjectLicCalcType1 = CType(Nothing,EntityRef(Of MW_ProjectLicCalcType))
		Me._MW_ProjectLicTaskType1 = CType(Nothing,EntityRef(Of MW_ProjectLicTaskType))
		Me._MW_ProjectTaskByMetraj1 = CType(Nothing,EntityRef(Of MW_ProjectTaskByMetraj))
		Me._MW_ProjectTaskByMetraj11 = CType(Nothing,EntityRef(Of MW_ProjectTaskByMetraj1))
		Me._MW_TariffCoffType1 = CType(Nothing,EntityRef(Of MW_TariffCoffType))
		Me._MW_ProjectLICType1 = CType(Nothing,EntityRef(Of MW_ProjectLICType))
	End Sub
	
	''' <summary>
	''' Identity primary key. IsDbGenerated leaves this column out of inserts, and AutoSync.OnInsert
	''' reads the new value back into _ID afterwards. A new object therefore has ID 0 until it is
	''' submitted.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Plain integer comparison. Assigning the current value again raises no events.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, and two Nothing values count as equal.
			' So "abc" to "ABC" is a change and Nothing to Nothing is not; Nothing to an empty
			' string is also a change.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			' Same ordinal comparison as Description, so a value differing only in letter case
			' still raises both events.
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_ProjectLicCalcType", DbType:="SmallInt")>  _
	Public Property MW_ProjectLicCalcType() As Nullable(Of Short)
		Get
			Return Me._MW_ProjectLicCalcType
		End Get
		Set
			' Nullable Equals treats two empty values as equal and otherwise compares the numbers.
			' So 4 to 4 or Nothing to Nothing is a no-op, while Nothing to 0 is a change.
			If (Me._MW_ProjectLicCalcType.Equals(value) = false) Then
				' Once the MW_ProjectLicCalcType1 reference is loaded or assigned, this key may
				' only change through that navigation property. The throw happens before any event
				' or field write, so the object is left as it was.
				If Me._MW_ProjectLicCalcType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ProjectLicCalcType = value
				Me.SendPropertyChanged("MW_ProjectLicCalcType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PercentProject", DbType:="Int")>  _
	Public Property PercentProject() As Nullable(Of Integer)
		Get
			Return Me._PercentProject
		End Get
		Set
			' No range check: any Int, negative or above 100, is stored as given.
			If (Me._PercentProject.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentProject = value
				Me.SendPropertyChanged("PercentProject")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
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
	''' NChar(10) is fixed length, so SQL Server pads shorter text with spaces. A value read back
	''' may carry trailing blanks, and it then compares unequal to the unpadded string in this
	''' setter.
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
	Public Property Creator() As Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			' Same nullable comparison as the other Int columns. Assigning Nothing over a stored
			' number is a change and raises both events.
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
	
	<Column(Storage:="_MW_ProjectLicTaskType", DbType:="SmallInt")>  _
	Public Property MW_ProjectLicTaskType() As Nullable(Of Short)
		Get
			Return Me._MW_ProjectLicTaskType
		End Get
		Set
			If (Me._MW_ProjectLicTaskType.Equals(value) = false) Then
				' Locked once MW_ProjectLicTaskType1 is loaded or assigned, as with the other
				' foreign keys.
				If Me._MW_ProjectLicTaskType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ProjectLicTaskType = value
				Me.SendPropertyChanged("MW_ProjectLicTaskType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_ProjectCalcGroupType", DbType:="SmallInt")>  _
	Public Property MW_ProjectCalcGroupType() As Nullable(Of Short)
		Get
			Return Me._MW_ProjectCalcGroupType
		End Get
		Set
			If (Me._MW_ProjectCalcGroupType.Equals(value) = false) Then
				' Locked once MW_ProjectCalcGroupType1 is loaded or assigned.
				If Me._MW_ProjectCalcGroupType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ProjectCalcGroupType = value
				Me.SendPropertyChanged("MW_ProjectCalcGroupType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_ProjectTaskByMetraj", DbType:="SmallInt")>  _
	Public Property MW_ProjectTaskByMetraj() As Nullable(Of Short)
		Get
			Return Me._MW_ProjectTaskByMetraj
		End Get
		Set
			If (Me._MW_ProjectTaskByMetraj.Equals(value) = false) Then
				' Guards both references that share this column. If either MW_ProjectTaskByMetraj1
				' or MW_ProjectTaskByMetraj11 has been loaded or assigned, the raw key can no
				' longer be set.
				If (Me._MW_ProjectTaskByMetraj1.HasLoadedOrAssignedValue OrElse Me._MW_ProjectTaskByMetraj11.HasLoadedOrAssignedValue) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ProjectTaskByMetraj = value
				Me.SendPropertyChanged("MW_ProjectTaskByMetraj")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PercentProjectS", DbType:="Int")>  _
	Public Property PercentProjectS() As Nullable(Of Integer)
		Get
			Return Me._PercentProjectS
		End Get
		Set
			If (Me._PercentProjectS.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentProjectS = value
				Me.SendPropertyChanged("PercentProjectS")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PercentProjectD", DbType:="Int")>  _
	Public Property PercentProjectD() As Nullable(Of Integer)
		Get
			Return Me._PercentProjectD
		End Get
		Set
			If (Me._PercentProjectD.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentProjectD = value
				Me.SendPropertyChanged("PercentProjectD")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_ESIOwneType", DbType:="SmallInt")>  _
	Public Property MW_ESIOwneType() As Nullable(Of Short)
		Get
			Return Me._MW_ESIOwneType
		End Get
		Set
			If (Me._MW_ESIOwneType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_ESIOwneType = value
				Me.SendPropertyChanged("MW_ESIOwneType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column, while MaxMetrajForScore below is SmallInt. Values above 32767 fit here but not
	''' there.
	''' </summary>
	<Column(Storage:="_MaxMetraj", DbType:="Int")>  _
	Public Property MaxMetraj() As Nullable(Of Integer)
		Get
			Return Me._MaxMetraj
		End Get
		Set
			If (Me._MaxMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxMetraj = value
				Me.SendPropertyChanged("MaxMetraj")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PercentProjectEffS", DbType:="Int")>  _
	Public Property PercentProjectEffS() As Nullable(Of Integer)
		Get
			Return Me._PercentProjectEffS
		End Get
		Set
			If (Me._PercentProjectEffS.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentProjectEffS = value
				Me.SendPropertyChanged("PercentProjectEffS")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PercentProjectEffD", DbType:="Int")>  _
	Public Property PercentProjectEffD() As Nullable(Of Integer)
		Get
			Return Me._PercentProjectEffD
		End Get
		Set
			If (Me._PercentProjectEffD.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentProjectEffD = value
				Me.SendPropertyChanged("PercentProjectEffD")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BeginDate", DbType:="NVarChar(250)")>  _
	Public Property BeginDate() As String
		Get
			Return Me._BeginDate
		End Get
		Set
			' Ordinal string comparison, so "1400/01/01" and "1400/1/1" count as different values.
			If (String.Equals(Me._BeginDate, value) = false) Then
				Me.SendPropertyChanging
				Me._BeginDate = value
				Me.SendPropertyChanged("BeginDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EndDate", DbType:="NVarChar(250)")>  _
	Public Property EndDate() As String
		Get
			Return Me._EndDate
		End Get
		Set
			If (String.Equals(Me._EndDate, value) = false) Then
				Me.SendPropertyChanging
				Me._EndDate = value
				Me.SendPropertyChanged("EndDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_LicTypeS", DbType:="SmallInt")>  _
	Public Property MW_LicTypeS() As Nullable(Of Short)
		Get
			Return Me._MW_LicTypeS
		End Get
		Set
			If (Me._MW_LicTypeS.Equals(value) = false) Then
				' MW_LicTypeS pairs with the MW_LicType reference, not MW_LicType1, as the ThisKey
				' on that association shows.
				If Me._MW_LicType.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_LicTypeS = value
				Me.SendPropertyChanged("MW_LicTypeS")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_LicTypeD", DbType:="SmallInt")>  _
	Public Property MW_LicTypeD() As Nullable(Of Short)
		Get
			Return Me._MW_LicTypeD
		End Get
		Set
			If (Me._MW_LicTypeD.Equals(value) = false) Then
				' MW_LicTypeD pairs with MW_LicType1.
				If Me._MW_LicType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_LicTypeD = value
				Me.SendPropertyChanged("MW_LicTypeD")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MaxES", DbType:="SmallInt")>  _
	Public Property MaxES() As Nullable(Of Short)
		Get
			Return Me._MaxES
		End Get
		Set
			If (Me._MaxES.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxES = value
				Me.SendPropertyChanged("MaxES")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MaxED", DbType:="SmallInt")>  _
	Public Property MaxED() As Nullable(Of Short)
		Get
			Return Me._MaxED
		End Get
		Set
			If (Me._MaxED.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxED = value
				Me.SendPropertyChanged("MaxED")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MaxOwner", DbType:="SmallInt")>  _
	Public Property MaxOwner() As Nullable(Of Short)
		Get
			Return Me._MaxOwner
		End Get
		Set
			If (Me._MaxOwner.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxOwner = value
				Me.SendPropertyChanged("MaxOwner")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_TariffCoffType", DbType:="SmallInt")>  _
	Public Property MW_TariffCoffType() As Nullable(Of Short)
		Get
			Return Me._MW_TariffCoffType
		End Get
		Set
			If (Me._MW_TariffCoffType.Equals(value) = false) Then
				' Locked once MW_TariffCoffType1 is loaded or assigned.
				If Me._MW_TariffCoffType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_TariffCoffType = value
				Me.SendPropertyChanged("MW_TariffCoffType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MaxMetrajForScore", DbType:="SmallInt")>  _
	Public Property MaxMetrajForScore() As Nullable(Of Short)
		Get
			Return Me._MaxMetrajForScore
		End Get
		Set
			If (Me._MaxMetrajForScore.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxMetrajForScore = value
				Me.SendPropertyChanged("MaxMetrajForScore")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City() As Nullable(Of Integer)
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
	
	<Column(Storage:="_ExtraID", DbType:="Int")>  _
	Public Property ExtraID() As Nullable(Of Integer)
		Get
			Return Me._ExtraID
		End Get
		Set
			If (Me._ExtraID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ExtraID = value
				Me.SendPropertyChanged("ExtraID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_ProjectLICType", DbType:="SmallInt")>  _
	Public Property MW_ProjectLICType() As Nullable(Of Short)
		Get
			Return Me._MW_ProjectLICType
		End Get
		Set
			If (Me._MW_ProjectLICType.Equals(value) = false) Then
				' Locked once MW_ProjectLICType1 is loaded or assigned.
				If Me._MW_ProjectLICType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ProjectLICType = value
				Me.SendPropertyChanged("MW_ProjectLICType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds children whose BI_ProjectLicType column equals this row's ID. For ID 7, it yields the
	''' ProjectNIDHistory rows with BI_ProjectLicType = 7.
	''' </summary>
	<Association(Name:="BI_ProjectLicType_ProjectNIDHistory", Storage:="_ProjectNIDHistories", ThisKey:="ID", OtherKey:="BI_ProjectLicType")>  _
	Public Property ProjectNIDHistories() As EntitySet(Of ProjectNIDHistory)
		Get
			Return Me._ProjectNIDHistories
		End Get
		Set
			' Assign copies the given items into the existing EntitySet rather than replacing the
			' field, so the callbacks set in the constructor stay wired.
			Me._ProjectNIDHistories.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' This collection joins on the child's BI_ProjectLicTypeFinal column rather than
	''' BI_ProjectLicType.
	''' </summary>
	<Association(Name:="BI_ProjectLicType_ProjectNIDConfirm", Storage:="_ProjectNIDConfirms", ThisKey:="ID", OtherKey:="BI_ProjectLicTypeFinal")>  _
	Public Property ProjectNIDConfirms() As EntitySet(Of ProjectNIDConfirm)
		Get
			Return Me._ProjectNIDConfirms
		End Get
		Set
			Me._ProjectNIDConfirms.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_ProjectLicType_MemberCoreSanadExceptionTemplate", Storage:="_MemberCoreSanadExceptionTemplates", ThisKey:="ID", OtherKey:="BI_ProjectLicType")>  _
	Public Property MemberCoreSanadExceptionTemplates() As EntitySet(Of MemberCoreSanadExceptionTemplate)
		Get
			Return Me._MemberCoreSanadExceptionTemplates
		End Get
		Set
			Me._MemberCoreSanadExceptionTemplates.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_ProjectLicType_TaskTemplateByProjectLicType", Storage:="_TaskTemplateByProjectLicTypes", ThisKey:="ID", OtherKey:="BI_ProjectLicType")>  _
	Public Property TaskTemplateByProjectLicTypes() As EntitySet(Of TaskTemplateByProjectLicType)
		Get
			Return Me._TaskTemplateByProjectLicTypes
		End Get
		Set
			Me._TaskTemplateByProjectLicTypes.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_ProjectLicType_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="BI_ProjectLicType")>  _
	Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
		Get
			Return Me._ProjectNIDs
		End Get
		Set
			Me._ProjectNIDs.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this side as holding the key: MW_LicTypeS here matches ID on MW_LicType.
	''' </summary>
	<Association(Name:="MW_LicType_BI_ProjectLicType", Storage:="_MW_LicType", ThisKey:="MW_LicTypeS", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_LicType() As MW_LicType
		Get
			Return Me._MW_LicType.Entity
		End Get
		Set
			Dim previousValue As MW_LicType = Me._MW_LicType.Entity
			' The setter proceeds when the target differs, or when the reference has never been
			' loaded or assigned. So assigning Nothing to an untouched reference still runs once
			' and marks it assigned, and after that the MW_LicTypeS setter throws.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_LicType.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The entity is cleared before the row is removed from the old owner's
					' collection. If that removal calls back into this setter with Nothing, the
					' reference is already Nothing and assigned, so the nested call does nothing.
					Me._MW_LicType.Entity = Nothing
					previousValue.BI_ProjectLicTypes.Remove(Me)
				End If
				Me._MW_LicType.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Adds this row to the new target's collection so both sides agree without a
					' reload.
					value.BI_ProjectLicTypes.Add(Me)
					' Writes the key field directly, bypassing the MW_LicTypeS setter and its
					' guard. For example, assigning an MW_LicType whose ID is 3 leaves MW_LicTypeS
					' at 3, yet no PropertyChanged event names MW_LicTypeS.
					Me._MW_LicTypeS = value.ID
				Else
					' Assigning Nothing clears the key to an empty SmallInt, which is saved as
					' NULL.
					Me._MW_LicTypeS = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_LicType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_LicType, but keyed by MW_LicTypeD and registered in the target's
	''' BI_ProjectLicTypes1 collection.
	''' </summary>
	<Association(Name:="MW_LicType_BI_ProjectLicType1", Storage:="_MW_LicType1", ThisKey:="MW_LicTypeD", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_LicType1() As MW_LicType
		Get
			Return Me._MW_LicType1.Entity
		End Get
		Set
			Dim previousValue As MW_LicType = Me._MW_LicType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_LicType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_LicType1.Entity = Nothing
					previousValue.BI_ProjectLicTypes1.Remove(Me)
				End If
				Me._MW_LicType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_ProjectLicTypes1.Add(Me)
					Me._MW_LicTypeD = value.ID
				Else
					Me._MW_LicTypeD = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_LicType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_LicType, keeping the MW_ProjectCalcGroupType key field in step with the
	''' referenced entity.
	''' </summary>
	<Association(Name:="MW_ProjectCalcGroupType_BI_ProjectLicType", Storage:="_MW_ProjectCalcGroupType1", ThisKey:="MW_ProjectCalcGroupType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectCalcGroupType1() As MW_ProjectCalcGroupType
		Get
			Return Me._MW_ProjectCalcGroupType1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectCalcGroupType = Me._MW_ProjectCalcGroupType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectCalcGroupType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ProjectCalcGroupType1.Entity = Nothing
					previousValue.BI_ProjectLicTypes.Remove(Me)
				End If
				Me._MW_ProjectCalcGroupType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_ProjectLicTypes.Add(Me)
					Me._MW_ProjectCalcGroupType = value.ID
				Else
					Me._MW_ProjectCalcGroupType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectCalcGroupType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_LicType, keeping the MW_ProjectLicCalcType key field in step.
	''' </summary>
	<Association(Name:="MW_ProjectLicCalcType_BI_ProjectLicType", Storage:="_MW_ProjectLicCalcType1", ThisKey:="MW_ProjectLicCalcType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectLicCalcType1() As MW_ProjectLicCalcType
		Get
			Return Me._MW_ProjectLicCalcType1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectLicCalcType = Me._MW_ProjectLicCalcType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectLicCalcType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ProjectLicCalcType1.Entity = Nothing
					previousValue.BI_ProjectLicTypes.Remove(Me)
				End If
				Me._MW_ProjectLicCalcType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_ProjectLicTypes.Add(Me)
					Me._MW_ProjectLicCalcType = value.ID
				Else
					Me._MW_ProjectLicCalcType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectLicCalcType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_LicType, keeping the MW_ProjectLicTaskType key field in step.
	''' </summary>
	<Association(Name:="MW_ProjectLicTaskType_BI_ProjectLicType", Storage:="_MW_ProjectLicTaskType1", ThisKey:="MW_ProjectLicTaskType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectLicTaskType1() As MW_ProjectLicTaskType
		Get
			Return Me._MW_ProjectLicTaskType1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectLicTaskType = Me._MW_ProjectLicTaskType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectLicTaskType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ProjectLicTaskType1.Entity = Nothing
					previousValue.BI_ProjectLicTypes.Remove(Me)
				End If
				Me._MW_ProjectLicTaskType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_ProjectLicTypes.Add(Me)
					Me._MW_ProjectLicTaskType = value.ID
				Else
					Me._MW_ProjectLicTaskType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectLicTaskType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_LicType, writing the MW_ProjectTaskByMetraj key that
	''' MW_ProjectTaskByMetraj11 also uses.
	''' </summary>
	<Association(Name:="MW_ProjectTaskByMetraj_BI_ProjectLicType", Storage:="_MW_ProjectTaskByMetraj1", ThisKey:="MW_ProjectTaskByMetraj", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectTaskByMetraj1() As MW_ProjectTaskByMetraj
		Get
			Return Me._MW_ProjectTaskByMetraj1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectTaskByMetraj = Me._MW_ProjectTaskByMetraj1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectTaskByMetraj1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ProjectTaskByMetraj1.Entity = Nothing
					previousValue.BI_ProjectLicTypes.Remove(Me)
				End If
				Me._MW_ProjectTaskByMetraj1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_ProjectLicTypes.Add(Me)
					' Writing the shared key here means setting this reference to an entity with
					' ID 2 also sets the column that MW_ProjectTaskByMetraj11 is joined on to 2.
					' That other reference keeps whatever entity it already held.
					Me._MW_ProjectTaskByMetraj = value.ID
				Else
					Me._MW_ProjectTaskByMetraj = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectTaskByMetraj1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Mirror of MW_ProjectTaskByMetraj1 for the MW_ProjectTaskByMetraj1 type, writing the same key
	''' field.
	''' </summary>
	<Association(Name:="MW_ProjectTaskByMetraj1_BI_ProjectLicType", Storage:="_MW_ProjectTaskByMetraj11", ThisKey:="MW_ProjectTaskByMetraj", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectTaskByMetraj11() As MW_ProjectTaskByMetraj1
		Get
			Return Me._MW_ProjectTaskByMetraj11.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectTaskByMetraj1 = Me._MW_ProjectTaskByMetraj11.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectTaskByMetraj11.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ProjectTaskByMetraj11.Entity = Nothing
					previousValue.BI_ProjectLicTypes.Remove(Me)
				End If
				Me._MW_ProjectTaskByMetraj11.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_ProjectLicTypes.Add(Me)
					Me._MW_ProjectTaskByMetraj = value.ID
				Else
					Me._MW_ProjectTaskByMetraj = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectTaskByMetraj11")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_LicType, keeping the MW_TariffCoffType key field in step.
	''' </summary>
	<Association(Name:="MW_TariffCoffType_BI_ProjectLicType", Storage:="_MW_TariffCoffType1", ThisKey:="MW_TariffCoffType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TariffCoffType1() As MW_TariffCoffType
		Get
			Return Me._MW_TariffCoffType1.Entity
		End Get
		Set
			Dim previousValue As MW_TariffCoffType = Me._MW_TariffCoffType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_TariffCoffType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_TariffCoffType1.Entity = Nothing
					previousValue.BI_ProjectLicTypes.Remove(Me)
				End If
				Me._MW_TariffCoffType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_ProjectLicTypes.Add(Me)
					Me._MW_TariffCoffType = value.ID
				Else
					Me._MW_TariffCoffType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_TariffCoffType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_LicType, keeping the MW_ProjectLICType key field in step.
	''' </summary>
	<Association(Name:="MW_ProjectLICType_BI_ProjectLicType", Storage:="_MW_ProjectLICType1", ThisKey:="MW_ProjectLICType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectLICType1() As MW_ProjectLICType
		Get
			Return Me._MW_ProjectLICType1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectLICType = Me._MW_ProjectLICType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectLICType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ProjectLICType1.Entity = Nothing
					previousValue.BI_ProjectLicTypes.Remove(Me)
				End If
				Me._MW_ProjectLICType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_ProjectLicTypes.Add(Me)
					Me._MW_ProjectLICType = value.ID
				Else
					Me._MW_ProjectLICType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectLICType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChangingEvent is the hidden delegate field VB creates for the PropertyChanging
	''' event. It is Nothing while no handler is subscribed, and then nothing is raised. The method
	''' is Overridable, so a subclass can hook every pending change in one place.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike SendPropertyChanging, each call builds new event args that carry the property name,
	''' so handlers can react per property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' The ProjectNIDHistories set runs this callback when a child is added. PropertyChanging is
	''' raised first so this row is reported as changing, then the child's BI_ProjectLicType1
	''' reference is pointed at this row.
	''' </summary>
	Private Sub attach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType1 = Me
	End Sub
	
	''' <summary>
	''' Runs when a child leaves ProjectNIDHistories. It clears the child's BI_ProjectLicType1
	''' reference after announcing the change on this row.
	''' </summary>
	Private Sub detach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for ProjectNIDConfirms. It sets the child's BI_ProjectLicType reference
	''' rather than a BI_ProjectLicType1 reference.
	''' </summary>
	Private Sub attach_ProjectNIDConfirms(ByVal entity As ProjectNIDConfirm)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType = Me
	End Sub
	
	''' <summary>
	''' Detach callback for ProjectNIDConfirms. It clears the same BI_ProjectLicType reference that
	''' the attach callback sets.
	''' </summary>
	Private Sub detach_ProjectNIDConfirms(ByVal entity As ProjectNIDConfirm)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for MemberCoreSanadExceptionTemplates. It announces the change, then points
	''' the child's BI_ProjectLicType1 at this row.
	''' </summary>
	Private Sub attach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType1 = Me
	End Sub
	
	''' <summary>
	''' Detach counterpart. It sets the child's BI_ProjectLicType1 to Nothing.
	''' </summary>
	Private Sub detach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for TaskTemplateByProjectLicTypes, with the same order as the others: event
	''' first, then back-reference.
	''' </summary>
	Private Sub attach_TaskTemplateByProjectLicTypes(ByVal entity As TaskTemplateByProjectLicType)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType1 = Me
	End Sub
	
	''' <summary>
	''' Detach counterpart for TaskTemplateByProjectLicTypes.
	''' </summary>
	Private Sub detach_TaskTemplateByProjectLicTypes(ByVal entity As TaskTemplateByProjectLicType)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for ProjectNIDs. It points the child's BI_ProjectLicType1 at this row.
	''' </summary>
	Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType1 = Me
	End Sub
	
	''' <summary>
	''' Detach counterpart for ProjectNIDs. It clears the child's BI_ProjectLicType1.
	''' </summary>
	Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
		Me.SendPropertyChanging
		entity.BI_ProjectLicType1 = Nothing
	End Sub
End Class
