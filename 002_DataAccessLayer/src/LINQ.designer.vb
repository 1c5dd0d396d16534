Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Table(Name:="dbo.MW_MemberCoreActivityRequestType")>  _
Partial Public Class MW_MemberCoreActivityRequestType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
		Me.OnCreated
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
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
	
	<Association(Name:="MW_MemberCoreActivityRequestType_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="MW_MemberCoreActivityRequestType")>  _
	Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
		Get
			Return Me._MemberCoreActivityRequests
		End Get
		Set
			Me._MemberCoreActivityRequests.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.MW_MemberCoreActivityRequestType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.MW_MemberCoreActivityRequestType1 = Nothing
	End Sub
End Class

<Table(Name:="dbo.BI_RefSliceTimeSetting")>  _
Partial Public Class BI_RefSliceTimeSetting
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_BaseGroupProjectType As System.Nullable(Of Short)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _SliceTime As System.Nullable(Of Short)
	
	Private _BI_City As System.Nullable(Of Integer)
	
	Private _MaxDate As String
	
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _MW_BaseGroupProjectType1 As EntityRef(Of MW_BaseGroupProjectType)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._BI_City1 = CType(Nothing,EntityRef(Of BI_City))
		Me._MW_BaseGroupProjectType1 = CType(Nothing,EntityRef(Of MW_BaseGroupProjectType))
		Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
		Me.OnCreated
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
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
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_BaseGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_BaseGroupProjectType
		End Get
		Set
			If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
				If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_BaseGroupProjectType = value
				Me.SendPropertyChanged("MW_BaseGroupProjectType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If ((Me._Modifier.Equals(value) = false)  _
						) Then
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
			If ((Me._Creator.Equals(value) = false)  _
						) Then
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
	
	<Column(Storage:="_SliceTime", DbType:="SmallInt")>  _
	Public Property SliceTime() As System.Nullable(Of Short)
		Get
			Return Me._SliceTime
		End Get
		Set
			If ((Me._SliceTime.Equals(value) = false)  _
						) Then
				Me.SendPropertyChanging
				Me._SliceTime = value
				Me.SendPropertyChanged("SliceTime")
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
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MaxDate", DbType:="NChar(10)")>  _
	Public Property MaxDate() As String
		Get
			Return Me._MaxDate
		End Get
		Set
			If (String.Equals(Me._MaxDate, value) = false) Then
				Me.SendPropertyChanging
				Me._MaxDate = value
				Me.SendPropertyChanged("MaxDate")
			End If
		End Set
	End Property
	
	<Association(Name:="BI_City_BI_RefSliceTimeSetting", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_City1.Entity = Nothing
					previousValue.BI_RefSliceTimeSettings.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_RefSliceTimeSettings.Add(Me)
					Me._BI_City = value.ID
				Else
					Me._BI_City = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_BaseGroupProjectType_BI_RefSliceTimeSetting", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_BaseGroupProjectType1() As MW_BaseGroupProjectType
		Get
			Return Me._MW_BaseGroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_BaseGroupProjectType1.Entity = Nothing
					previousValue.BI_RefSliceTimeSettings.Remove(Me)
				End If
				Me._MW_BaseGroupProjectType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_RefSliceTimeSettings.Add(Me)
					Me._MW_BaseGroupProjectType = value.ID
				Else
					Me._MW_BaseGroupProjectType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_BaseGroupProjectType1")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_MemberCourse_BI_RefSliceTimeSetting", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.BI_RefSliceTimeSettings.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_RefSliceTimeSettings.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Table(Name:="dbo.BI_RefStartDate")>  _
Partial Public Class BI_RefStartDate
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _RefYear As System.Nullable(Of Short)
	
	Private _EndDate As String
	
	Private _StartDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MemberCoreRefParams As EntitySet(Of MemberCoreRefParam)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreRefParams = New EntitySet(Of MemberCoreRefParam)(AddressOf Me.attach_MemberCoreRefParams, AddressOf Me.detach_MemberCoreRefParams)
		Me.OnCreated
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_RefYear", DbType:="SmallInt")>  _
	Public Property RefYear() As System.Nullable(Of Short)
		Get
			Return Me._RefYear
		End Get
		Set
			If ((Me._RefYear.Equals(value) = false)  _
						) Then
				Me.SendPropertyChanging
				Me._RefYear = value
				Me.SendPropertyChanged("RefYear")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EndDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_StartDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If ((Me._Modifier.Equals(value) = false)  _
						) Then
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
			If ((Me._Creator.Equals(value) = false)  _
						) Then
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
	
	<Association(Name:="BI_RefStartDate_MemberCoreRefParam", Storage:="_MemberCoreRefParams", ThisKey:="ID", OtherKey:="BI_RefStartDate")>  _
	Public Property MemberCoreRefParams() As EntitySet(Of MemberCoreRefParam)
		Get
			Return Me._MemberCoreRefParams
		End Get
		Set
			Me._MemberCoreRefParams.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreRefParams(ByVal entity As MemberCoreRefParam)
		Me.SendPropertyChanging
		entity.BI_RefStartDate1 = Me
	End Sub
	
	Private Sub detach_MemberCoreRefParams(ByVal entity As MemberCoreRefParam)
		Me.SendPropertyChanging
		entity.BI_RefStartDate1 = Nothing
	End Sub
End Class
