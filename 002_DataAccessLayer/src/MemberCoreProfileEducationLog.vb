' Maps rows of the dbo.MemberCoreProfileEducationLog table to objects for LINQ to SQL. It has one
' property per column, plus seven association properties that hold the related lookup and profile
' entities. Each association pairs an EntityRef with a nullable key column. Setting the
' association writes the key and moves this row between the related entities'
' MemberCoreProfileEducationLogs collections, while setting the key directly is refused once the
' reference has been loaded or assigned. Every setter does nothing when the new value equals the
' old; otherwise it raises PropertyChanging before it writes and PropertyChanged after, so a
' DataContext can track changes.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.MemberCoreProfileEducationLog")>  _
Public Class MemberCoreProfileEducationLog
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance and every setter; its property name is empty, so a PropertyChanging
	''' listener learns that this object is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private Fields"
	''' <summary>
	''' Backing field for the identity key; it stays 0 on a new object until an insert fills it.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Raw key of the related MemberProfile row; the MemberProfile1 setter copies the linked
	''' profile's ID here, or Nothing when the link is cleared.
	''' </summary>
	Private _MemberProfile As System.Nullable(Of Decimal)
	
	Private _BI_Countrysecond As System.Nullable(Of Integer)
	
	Private _BI_Citysecond As System.Nullable(Of Integer)
	
	Private _BI_Provincesecond As System.Nullable(Of Integer)
	
	''' <summary>
	''' Key column paired with _BI_UniversityType1, not with a field of the same name; the
	''' BI_UniversityType1 setter writes it.
	''' </summary>
	Private _BI_UniversityType As System.Nullable(Of Short)
	
	Private _BI_EducationDegreesecond As System.Nullable(Of Short)
	
	Private _BI_EducationFieldsecond As System.Nullable(Of Short)
	
	''' <summary>
	''' Dates here are kept as free text in NVarChar(50); the class neither parses nor checks them,
	''' so any string, including Nothing, is stored as given.
	''' </summary>
	Private _EnterDate As String
	
	Private _ExitDate As String
	
	''' <summary>
	''' The only column in this class typed as a real date.
	''' </summary>
	Private _EngExitDate As System.Nullable(Of Date)
	
	Private _UniversityName As String
	
	Private _ConfirmEduDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Mapped to NChar(10), a fixed-length column, so SQL Server pads a shorter value with spaces
	''' and the value read back can differ from the one written.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' Each EntityRef holds one related entity; its HasLoadedOrAssignedValue flag, not the entity
	''' itself, decides whether the paired key setter may still run.
	''' </summary>
	Private _BI_City As EntityRef(Of BI_City)
	
	Private _BI_Country As EntityRef(Of BI_Country)
	
	Private _BI_EducationDegree As EntityRef(Of BI_EducationDegree)
	
	Private _BI_Province As EntityRef(Of BI_Province)
	
	Private _BI_UniversityType1 As EntityRef(Of BI_UniversityType)
	
	Private _MemberProfile1 As EntityRef(Of MemberProfile)
	
	Private _BI_EducationField As EntityRef(Of BI_EducationField)
	#End Region
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	''' <summary>
	''' Starts every reference empty, so HasLoadedOrAssignedValue is False for all seven and the key
	''' properties can be set directly until an association is loaded or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_City = New EntityRef(Of BI_City)()
		Me._BI_Country = New EntityRef(Of BI_Country)()
		Me._BI_EducationDegree = New EntityRef(Of BI_EducationDegree)()
		Me._BI_Province = New EntityRef(Of BI_Province)()
		Me._BI_UniversityType1 = New EntityRef(Of BI_UniversityType)()
		Me._MemberProfile1 = New EntityRef(Of MemberProfile)()
		Me._BI_EducationField = New EntityRef(Of BI_EducationField)()
	End Sub
	
	''' <summary>
	''' The database generates this value on insert, and AutoSync.OnInsert copies it back into the
	''' property afterward, so a value set by hand before insert is not what ends up stored.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Decimal compare; setting the same ID again raises no events.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberProfile", DbType:="Decimal(36,0)")>  _
	Public Property MemberProfile() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberProfile
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so writing Nothing over Nothing
			' does nothing and raises no events.
			If (Me._MemberProfile.Equals(value) = false) Then
				' Once the MemberProfile1 reference has been loaded or assigned, the key may
				' change only through MemberProfile1, because writing it here would leave key and
				' entity disagreeing. The throw comes before any event, so nothing is half
				' changed.
				If Me._MemberProfile1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				' PropertyChanging must fire before the field is written so a tracker can record
				' the old value; the same order holds in every setter below.
				Me.SendPropertyChanging
				Me._MemberProfile = value
				Me.SendPropertyChanged("MemberProfile")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_Countrysecond", DbType:="Int")>  _
	Public Property BI_Countrysecond() As System.Nullable(Of Integer)
		Get
			Return Me._BI_Countrysecond
		End Get
		Set
			If (Me._BI_Countrysecond.Equals(value) = false) Then
				' Same guard as MemberProfile: once BI_Country is loaded or assigned, change the
				' key through that property instead.
				If Me._BI_Country.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_Countrysecond = value
				Me.SendPropertyChanged("BI_Countrysecond")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_Citysecond", DbType:="Int")>  _
	Public Property BI_Citysecond() As System.Nullable(Of Integer)
		Get
			Return Me._BI_Citysecond
		End Get
		Set
			If (Me._BI_Citysecond.Equals(value) = false) Then
				If Me._BI_City.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_Citysecond = value
				Me.SendPropertyChanged("BI_Citysecond")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_Provincesecond", DbType:="Int")>  _
	Public Property BI_Provincesecond() As System.Nullable(Of Integer)
		Get
			Return Me._BI_Provincesecond
		End Get
		Set
			If (Me._BI_Provincesecond.Equals(value) = false) Then
				If Me._BI_Province.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_Provincesecond = value
				Me.SendPropertyChanged("BI_Provincesecond")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_UniversityType", DbType:="SmallInt")>  _
	Public Property BI_UniversityType() As System.Nullable(Of Short)
		Get
			Return Me._BI_UniversityType
		End Get
		Set
			If (Me._BI_UniversityType.Equals(value) = false) Then
				' Guarded by _BI_UniversityType1, the reference whose key this column is.
				If Me._BI_UniversityType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_UniversityType = value
				Me.SendPropertyChanged("BI_UniversityType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_EducationDegreesecond", DbType:="SmallInt")>  _
	Public Property BI_EducationDegreesecond() As System.Nullable(Of Short)
		Get
			Return Me._BI_EducationDegreesecond
		End Get
		Set
			If (Me._BI_EducationDegreesecond.Equals(value) = false) Then
				If Me._BI_EducationDegree.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_EducationDegreesecond = value
				Me.SendPropertyChanged("BI_EducationDegreesecond")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_EducationFieldsecond", DbType:="SmallInt")>  _
	Public Property BI_EducationFieldsecond() As System.Nullable(Of Short)
		Get
			Return Me._BI_EducationFieldsecond
		End Get
		Set
			If (Me._BI_EducationFieldsecond.Equals(value) = false) Then
				If Me._BI_EducationField.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_EducationFieldsecond = value
				Me.SendPropertyChanged("BI_EducationFieldsecond")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EnterDate", DbType:="NVarChar(50)")>  _
	Public Property EnterDate() As String
		Get
			Return Me._EnterDate
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side and compares ordinally, so
			' Nothing versus an empty string, or "abc" versus "ABC", each counts as a change.
			If (String.Equals(Me._EnterDate, value) = false) Then
				Me.SendPropertyChanging
				Me._EnterDate = value
				Me.SendPropertyChanged("EnterDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ExitDate", DbType:="NVarChar(50)")>  _
	Public Property ExitDate() As String
		Get
			Return Me._ExitDate
		End Get
		Set
			If (String.Equals(Me._ExitDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ExitDate = value
				Me.SendPropertyChanged("ExitDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EngExitDate", DbType:="Date")>  _
	Public Property EngExitDate() As System.Nullable(Of Date)
		Get
			Return Me._EngExitDate
		End Get
		Set
			' Compares the full date value; Nothing and a date differ, but two Nothing values do
			' not.
			If (Me._EngExitDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EngExitDate = value
				Me.SendPropertyChanged("EngExitDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_UniversityName", DbType:="NVarChar(250)")>  _
	Public Property UniversityName() As String
		Get
			Return Me._UniversityName
		End Get
		Set
			If (String.Equals(Me._UniversityName, value) = false) Then
				Me.SendPropertyChanging
				Me._UniversityName = value
				Me.SendPropertyChanged("UniversityName")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ConfirmEduDate", DbType:="NVarChar(50)")>  _
	Public Property ConfirmEduDate() As String
		Get
			Return Me._ConfirmEduDate
		End Get
		Set
			If (String.Equals(Me._ConfirmEduDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ConfirmEduDate = value
				Me.SendPropertyChanged("ConfirmEduDate")
			End If
		End Set
	End Property
	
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
	''' Links BI_Citysecond on this row to ID on BI_City; IsForeignKey marks this row as the child
	''' side.
	''' </summary>
	<Association(Name:="BI_City_MemberCoreProfileEducationLog", Storage:="_BI_City", ThisKey:="BI_Citysecond", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City() As BI_City
		Get
			Return Me._BI_City.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City.Entity
			' Runs when the entity differs, or when the reference has never been loaded or
			' assigned. Example: on a new object, setting BI_City to Nothing still enters, marks
			' the reference assigned and sets BI_Citysecond to Nothing; from then on the
			' BI_Citysecond setter throws.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before Remove, so anything reached through Remove
					' that reads BI_City on this row already sees Nothing.
					Me._BI_City.Entity = Nothing
					previousValue.MemberCoreProfileEducationLogs.Remove(Me)
				End If
				Me._BI_City.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Joins the new city's collection, then copies its ID into the key field
					' directly, bypassing the BI_Citysecond setter and its throw. Example: a city
					' with ID 12 leaves BI_Citysecond at 12.
					value.MemberCoreProfileEducationLogs.Add(Me)
					Me._BI_Citysecond = value.ID
				Else
					' Clearing the association also clears the key, so the row is saved with no
					' city.
					Me._BI_Citysecond = Nothing
				End If
				' Only the association name is announced; no PropertyChanged is raised for
				' BI_Citysecond, although its field changed too.
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Association(Name:="BI_Country_MemberCoreProfileEducationLog", Storage:="_BI_Country", ThisKey:="BI_Countrysecond", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_Country() As BI_Country
		Get
			Return Me._BI_Country.Entity
		End Get
		Set
			Dim previousValue As BI_Country = Me._BI_Country.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_Country.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_Country.Entity = Nothing
					previousValue.MemberCoreProfileEducationLogs.Remove(Me)
				End If
				Me._BI_Country.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreProfileEducationLogs.Add(Me)
					Me._BI_Countrysecond = value.ID
				Else
					Me._BI_Countrysecond = Nothing
				End If
				Me.SendPropertyChanged("BI_Country")
			End If
		End Set
	End Property
	
	<Association(Name:="BI_EducationDegree_MemberCoreProfileEducationLog", Storage:="_BI_EducationDegree", ThisKey:="BI_EducationDegreesecond", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_EducationDegree() As BI_EducationDegree
		Get
			Return Me._BI_EducationDegree.Entity
		End Get
		Set
			Dim previousValue As BI_EducationDegree = Me._BI_EducationDegree.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_EducationDegree.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_EducationDegree.Entity = Nothing
					previousValue.MemberCoreProfileEducationLogs.Remove(Me)
				End If
				Me._BI_EducationDegree.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreProfileEducationLogs.Add(Me)
					Me._BI_EducationDegreesecond = value.ID
				Else
					Me._BI_EducationDegreesecond = Nothing
				End If
				Me.SendPropertyChanged("BI_EducationDegree")
			End If
		End Set
	End Property
	
	<Association(Name:="BI_Province_MemberCoreProfileEducationLog", Storage:="_BI_Province", ThisKey:="BI_Provincesecond", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_Province() As BI_Province
		Get
			Return Me._BI_Province.Entity
		End Get
		Set
			Dim previousValue As BI_Province = Me._BI_Province.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_Province.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_Province.Entity = Nothing
					previousValue.MemberCoreProfileEducationLogs.Remove(Me)
				End If
				Me._BI_Province.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreProfileEducationLogs.Add(Me)
					Me._BI_Provincesecond = value.ID
				Else
					Me._BI_Provincesecond = Nothing
				End If
				Me.SendPropertyChanged("BI_Province")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey is the BI_UniversityType column property, so this entity property and its key differ
	''' only by the trailing 1.
	''' </summary>
	<Association(Name:="BI_UniversityType_MemberCoreProfileEducationLog", Storage:="_BI_UniversityType1", ThisKey:="BI_UniversityType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_UniversityType1() As BI_UniversityType
		Get
			Return Me._BI_UniversityType1.Entity
		End Get
		Set
			Dim previousValue As BI_UniversityType = Me._BI_UniversityType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_UniversityType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_UniversityType1.Entity = Nothing
					previousValue.MemberCoreProfileEducationLogs.Remove(Me)
				End If
				Me._BI_UniversityType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreProfileEducationLogs.Add(Me)
					' Writes the key field _BI_UniversityType, not the _BI_UniversityType1
					' reference set above.
					Me._BI_UniversityType = value.ID
				Else
					Me._BI_UniversityType = Nothing
				End If
				Me.SendPropertyChanged("BI_UniversityType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Association to the parent profile through the MemberProfile column; the same sync rules as
	''' BI_City apply, with MemberCoreProfileEducationLogs on MemberProfile as the other side.
	''' </summary>
	<Association(Name:="MemberProfile_MemberCoreProfileEducationLog", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberProfile1() As MemberProfile
		Get
			Return Me._MemberProfile1.Entity
		End Get
		Set
			Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberProfile1.Entity = Nothing
					previousValue.MemberCoreProfileEducationLogs.Remove(Me)
				End If
				Me._MemberProfile1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreProfileEducationLogs.Add(Me)
					' The profile's ID becomes the nullable Decimal key; the Nothing branch below
					' unlinks the row.
					Me._MemberProfile = value.ID
				Else
					Me._MemberProfile = Nothing
				End If
				Me.SendPropertyChanged("MemberProfile1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Last of the seven associations; it follows the same steps as BI_City, keyed on
	''' BI_EducationFieldsecond.
	''' </summary>
	<Association(Name:="BI_EducationField_MemberCoreProfileEducationLog", Storage:="_BI_EducationField", ThisKey:="BI_EducationFieldsecond", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_EducationField() As BI_EducationField
		Get
			Return Me._BI_EducationField.Entity
		End Get
		Set
			Dim previousValue As BI_EducationField = Me._BI_EducationField.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_EducationField.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_EducationField.Entity = Nothing
					previousValue.MemberCoreProfileEducationLogs.Remove(Me)
				End If
				Me._BI_EducationField.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreProfileEducationLogs.Add(Me)
					Me._BI_EducationFieldsecond = value.ID
				Else
					Me._BI_EducationFieldsecond = Nothing
				End If
				Me.SendPropertyChanged("BI_EducationField")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised before a property's field changes, always with the shared empty-name args.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a subclass can change how notifications go out; every setter calls this
	''' before writing.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike SendPropertyChanging, this builds fresh args on each call that carry the property
	''' name, so listeners know exactly which property changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
