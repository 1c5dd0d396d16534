' Maps one row of the dbo.BI_ReligonSub table for LINQ to SQL and keeps it linked to related
' objects in memory. Every column setter works in the same order: it skips an unchanged value,
' then calls its partial changing hook, raises PropertyChanging, writes the field, raises
' PropertyChanged and calls its changed hook. Two EntitySet collections hold the MemberProfile and
' MemberCoreInfo rows whose BI_ReligonSub key matches ID. An EntityRef holds the parent
' BI_Religon. Setting the parent through BI_Religon1 also copies its ID into the BI_Religon key
' column, and from then on that column refuses direct writes.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

'''<summary>
'''There are no comments for BI_ReligonSub in the schema.
'''</summary>
<Table(Name:="dbo.BI_ReligonSub")> _
Partial Public Class BI_ReligonSub
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single instance is shared by all objects of this class and reused for every changing
	''' notification they send. Its property name is String.Empty, so listeners learn that the
	''' object is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _BI_Religon As System.Nullable(Of Short)
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Dates are kept as text in NChar(10) columns, and SQL Server pads shorter values with
	''' trailing spaces, so a value read back can be longer than the one written.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MemberProfiles As EntitySet(Of MemberProfile)
	
	Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
	
	Private _BI_Religon1 As EntityRef(Of BI_Religon)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(ByVal value As Short)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnBI_ReligonChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnBI_ReligonChanged()
	End Sub
	Partial Private Sub OnDescriptionChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnDescriptionChanged()
	End Sub
	Partial Private Sub OnEntityCodeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnEntityCodeChanged()
	End Sub
	Partial Private Sub OnModifierChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnModifierChanged()
	End Sub
	Partial Private Sub OnModifiedDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnModifiedDateChanged()
	End Sub
	Partial Private Sub OnCreatorChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnCreatorChanged()
	End Sub
	Partial Private Sub OnCreatedDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnCreatedDateChanged()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		' The library calls these delegates when a child is added to or removed from the set. Each
		' one points the child's BI_ReligonSub1 at this object or clears it.
		Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles, AddressOf Me.detach_MemberProfiles)
		Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
		Me._BI_Religon1 = New EntityRef(Of BI_Religon)
		OnCreated
	End Sub
	
	''' <summary>
	''' This is an identity primary key of type SmallInt, with a range of -32768 to 32767.
	''' IsDbGenerated with AutoSync.OnInsert means the database picks the value on insert and LINQ
	''' to SQL copies it back into _ID.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				' PropertyChanging is raised before the field changes, so a listener such as a
				' DataContext change tracker still sees the old value.
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_Religon", DbType:="SmallInt")>  _
	Public Property BI_Religon() As System.Nullable(Of Short)
		Get
			Return Me._BI_Religon
		End Get
		Set
			If (Me._BI_Religon.Equals(value) = false) Then
				' Example: after BI_Religon1 is loaded or assigned with a parent whose ID is 3,
				' writing 5 here throws ForeignKeyReferenceAlreadyHasValueException and leaves the
				' key at 3. Change the parent through BI_Religon1 instead, which updates the key
				' itself.
				If Me._BI_Religon1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnBI_ReligonChanging(value)
				Me.SendPropertyChanging
				Me._BI_Religon = value
				Me.SendPropertyChanged("BI_Religon")
				Me.OnBI_ReligonChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' String.Equals compares ordinally and with case, so changing "abc" to "ABC" counts as
			' a change and raises both events, while two Nothing values count as equal.
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.OnEntityCodeChanging(value)
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
				Me.OnEntityCodeChanged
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
				Me.OnModifierChanging(value)
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
				Me.OnModifierChanged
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
				Me.OnModifiedDateChanging(value)
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
				Me.OnModifiedDateChanged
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
				Me.OnCreatorChanging(value)
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
				Me.OnCreatorChanged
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
				Me.OnCreatedDateChanging(value)
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
				Me.OnCreatedDateChanged
			End If
		End Set
	End Property
	
	<Association(Name:="BI_ReligonSub_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="BI_ReligonSub")>  _
	Public Property MemberProfiles() As EntitySet(Of MemberProfile)
		Get
			Return Me._MemberProfiles
		End Get
		Set
			' Assign refills the existing set instead of replacing the set object, so the attach
			' and detach callbacks wired in the constructor stay in force.
			Me._MemberProfiles.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_ReligonSub_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_ReligonSub")>  _
	Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
		Get
			Return Me._MemberCoreInfos
		End Get
		Set
			Me._MemberCoreInfos.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_Religon_BI_ReligonSub", Storage:="_BI_Religon1", ThisKey:="BI_Religon", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_Religon1() As BI_Religon
		Get
			Return Me._BI_Religon1.Entity
		End Get
		Set
			Dim previousValue As BI_Religon = Me._BI_Religon1.Entity
			' The second test lets a first assignment through even when both values are Nothing.
			' Example: on a new object with BI_Religon set to 7, assigning Nothing here still runs
			' the body, sets the key to Nothing and marks the reference as assigned, after which
			' the BI_Religon setter throws.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_Religon1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					' The reference is cleared before this object is removed from the old parent's
					' collection. If that removal calls back into this setter with Nothing, the
					' equality test above finds nothing to do and the call ends.
					Me._BI_Religon1.Entity = Nothing
					previousValue.BI_ReligonSubs.Remove(Me)
				End If
				Me._BI_Religon1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.BI_ReligonSubs.Add(Me)
					' The key field is written directly because the BI_Religon setter would throw
					' now that the reference holds a value. Example: a parent with ID 4 sets the
					' key to 4, and assigning Nothing clears it.
					Me._BI_Religon = value.ID
				Else
					Me._BI_Religon = Nothing
				End If
				Me.SendPropertyChanged("BI_Religon1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the backing field VB declares for the event, and it is Nothing
		' until a handler is added.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberProfiles(ByVal entity As MemberProfile)
		Me.SendPropertyChanging
		entity.BI_ReligonSub1 = Me
	End Sub
	
	Private Sub detach_MemberProfiles(ByVal entity As MemberProfile)
		Me.SendPropertyChanging
		entity.BI_ReligonSub1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.BI_ReligonSub1 = Me
	End Sub
	
	Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.BI_ReligonSub1 = Nothing
	End Sub
End Class
