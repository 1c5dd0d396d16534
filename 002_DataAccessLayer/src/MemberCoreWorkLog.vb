' Maps one row of table dbo.MemberCoreWorkLog to a LINQ to SQL entity: a work record tied to a
' member, with text columns for description, contact details, comment, and start and end dates
' held as strings. Setters skip unchanged values; otherwise they raise PropertyChanging, store the
' value, then raise PropertyChanged with the property name. Four foreign keys, to MemberCore,
' BI_Country, BI_Province and BI_City, each have a scalar key property plus an entity property
' over an EntityRef. The entity setters keep the key and the parent's MemberCoreWorkLogs
' collection in step. The member key is a non-nullable Decimal, so unlike the others it can never
' be empty.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.MemberCoreWorkLog")>  _
Public Class MemberCoreWorkLog
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging notification;
	''' only the later PropertyChanged event names the property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _Description As String
	
	Private _MemberCore As Decimal
	
	Private _BI_Country As System.Nullable(Of Integer)
	
	Private _BI_Province As System.Nullable(Of Integer)
	
	Private _BI_City As System.Nullable(Of Integer)
	
	Private _FullNameOfMaster As String
	
	Private _MainAddress As String
	
	Private _MainTell As String
	
	Private _Comment As String
	
	Private _StartDate As String
	
	Private _EndDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' Each EntityRef holds the related row for one foreign key, loaded or assigned; its
	''' HasLoadedOrAssignedValue flag decides whether the matching scalar key may still be set
	''' directly.
	''' </summary>
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _BI_Country1 As EntityRef(Of BI_Country)
	
	Private _BI_Province1 As EntityRef(Of BI_Province)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Starting each EntityRef empty leaves HasLoadedOrAssignedValue false, so a fresh object may
	''' set all four keys as plain numbers.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_City1 = New EntityRef(Of BI_City)
		Me._BI_Country1 = New EntityRef(Of BI_Country)
		Me._BI_Province1 = New EntityRef(Of BI_Province)
		Me._MemberCore1 = New EntityRef(Of MemberCore)
	End Sub
	
	''' <summary>
	''' The database generates this key on insert, and AutoSync.OnInsert copies it back into _ID
	''' afterwards; a new object holds 0 until then.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' A plain = comparison is enough here because a Decimal is never Nothing.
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
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This NOT NULL column is backed by a non-nullable Decimal, so a new work log carries 0 as its
	''' member key until a member or a key is assigned.
	''' </summary>
	<Column(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property MemberCore() As Decimal
		Get
			Return Me._MemberCore
		End Get
		Set
			If ((Me._MemberCore = value)  _
						= false) Then
				' Once MemberCore1 is loaded or assigned, the key must change through MemberCore1;
				' a direct write would let key and entity disagree, so it throws.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				' PropertyChanging fires before the write so a change tracker can still capture
				' the old value.
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_Country", DbType:="Int")>  _
	Public Property BI_Country() As System.Nullable(Of Integer)
		Get
			Return Me._BI_Country
		End Get
		Set
			' Nullable Equals treats two empty values as equal and an empty value as different
			' from any number, so replacing 3 with Nothing raises both events.
			If (Me._BI_Country.Equals(value) = false) Then
				' Same guard as MemberCore: once BI_Country1 holds an entity, only that property
				' may change the country key.
				If Me._BI_Country1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_Country = value
				Me.SendPropertyChanged("BI_Country")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_Province", DbType:="Int")>  _
	Public Property BI_Province() As System.Nullable(Of Integer)
		Get
			Return Me._BI_Province
		End Get
		Set
			If (Me._BI_Province.Equals(value) = false) Then
				If Me._BI_Province1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_Province = value
				Me.SendPropertyChanged("BI_Province")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City() As System.Nullable(Of Integer)
		Get
			Return Me._BI_City
		End Get
		Set
			If (Me._BI_City.Equals(value) = false) Then
				If Me._BI_City1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FullNameOfMaster", DbType:="NVarChar(250)")>  _
	Public Property FullNameOfMaster() As String
		Get
			Return Me._FullNameOfMaster
		End Get
		Set
			If (String.Equals(Me._FullNameOfMaster, value) = false) Then
				Me.SendPropertyChanging
				Me._FullNameOfMaster = value
				Me.SendPropertyChanged("FullNameOfMaster")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MainAddress", DbType:="NVarChar(4000)")>  _
	Public Property MainAddress() As String
		Get
			Return Me._MainAddress
		End Get
		Set
			If (String.Equals(Me._MainAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._MainAddress = value
				Me.SendPropertyChanged("MainAddress")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MainTell", DbType:="NVarChar(50)")>  _
	Public Property MainTell() As String
		Get
			Return Me._MainTell
		End Get
		Set
			If (String.Equals(Me._MainTell, value) = false) Then
				Me.SendPropertyChanging
				Me._MainTell = value
				Me.SendPropertyChanged("MainTell")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Comment", DbType:="NVarChar(3500)")>  _
	Public Property Comment() As String
		Get
			Return Me._Comment
		End Get
		Set
			If (String.Equals(Me._Comment, value) = false) Then
				Me.SendPropertyChanging
				Me._Comment = value
				Me.SendPropertyChanged("Comment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' StartDate and EndDate are free NVarChar(50) text, and the setter stores any string,
	''' including Nothing, without checking a date format.
	''' </summary>
	<Column(Storage:="_StartDate", DbType:="NVarChar(50)")>  _
	Public Property StartDate() As String
		Get
			Return Me._StartDate
		End Get
		Set
			If (String.Equals(Me._StartDate, value) = false) Then
				Me.SendPropertyChanging
				Me._StartDate = value
				Me.SendPropertyChanged("StartDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EndDate", DbType:="NVarChar(50)")>  _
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
	''' Unlike StartDate and EndDate, the audit dates use fixed-length NChar(10), so shorter text is
	''' stored space-padded and may read back different from what was written.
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
	''' Navigates to the BI_City row whose ID equals this row's BI_City key; the setter updates both
	''' the entity and the key.
	''' </summary>
	<Association(Name:="BI_City_MemberCoreWorkLog", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			' The body runs when the entity changes or when the reference was never loaded or
			' assigned; in the latter case assigning Nothing still marks it assigned and clears
			' the key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The old city is detached here first, then loses this log from its
					' MemberCoreWorkLogs collection, so neither side still refers to the other.
					Me._BI_City1.Entity = Nothing
					previousValue.MemberCoreWorkLogs.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreWorkLogs.Add(Me)
					' Writes the field rather than the BI_City property, because that setter would
					' throw now that the reference holds an entity; a city with ID 12 sets the key
					' to 12.
					Me._BI_City = value.ID
				Else
					Me._BI_City = Nothing
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Follows the same steps as BI_City1 for the country link and its MemberCoreWorkLogs
	''' collection.
	''' </summary>
	<Association(Name:="BI_Country_MemberCoreWorkLog", Storage:="_BI_Country1", ThisKey:="BI_Country", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_Country1() As BI_Country
		Get
			Return Me._BI_Country1.Entity
		End Get
		Set
			Dim previousValue As BI_Country = Me._BI_Country1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_Country1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_Country1.Entity = Nothing
					previousValue.MemberCoreWorkLogs.Remove(Me)
				End If
				Me._BI_Country1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreWorkLogs.Add(Me)
					Me._BI_Country = value.ID
				Else
					Me._BI_Country = Nothing
				End If
				Me.SendPropertyChanged("BI_Country1")
			End If
		End Set
	End Property
	
	<Association(Name:="BI_Province_MemberCoreWorkLog", Storage:="_BI_Province1", ThisKey:="BI_Province", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_Province1() As BI_Province
		Get
			Return Me._BI_Province1.Entity
		End Get
		Set
			Dim previousValue As BI_Province = Me._BI_Province1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_Province1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_Province1.Entity = Nothing
					previousValue.MemberCoreWorkLogs.Remove(Me)
				End If
				Me._BI_Province1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreWorkLogs.Add(Me)
					Me._BI_Province = value.ID
				Else
					Me._BI_Province = Nothing
				End If
				Me.SendPropertyChanged("BI_Province1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Follows the same steps for the member link, except that the key it maintains is the
	''' non-nullable MemberCore Decimal.
	''' </summary>
	<Association(Name:="MemberCore_MemberCoreWorkLog", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreWorkLogs.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreWorkLogs.Add(Me)
					' Writes the field directly, since the MemberCore setter would throw once the
					' reference holds an entity.
					Me._MemberCore = value.ID
				Else
					' Because _MemberCore is a non-nullable Decimal, assigning Nothing stores its
					' default of 0, so clearing the member leaves the key at 0 rather than empty.
					Me._MemberCore = Nothing
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The shared, nameless event is raised only when a handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Each call builds new arguments carrying the name of the property just written, so listeners
	''' know what changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
