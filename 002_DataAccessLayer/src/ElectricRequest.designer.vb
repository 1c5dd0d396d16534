
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_ElectricRequestUnit")>  _
Public Class BI_ElectricRequestUnit
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _ElectricRequests As Global.System.Data.Linq.EntitySet(Of ElectricRequest)
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		Me._ElectricRequests = New Global.System.Data.Linq.EntitySet(Of ElectricRequest)(AddressOf Me.attach_ElectricRequests, AddressOf Me.detach_ElectricRequests)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ElectricRequestUnit_ElectricRequest", Storage:="_ElectricRequests", ThisKey:="ID", OtherKey:="BI_ElectricRequestUnit")>  _
	Public Property ElectricRequests() As Global.System.Data.Linq.EntitySet(Of ElectricRequest)
		Get
			Return Me._ElectricRequests
		End Get
		Set
			Me._ElectricRequests.Assign(value)
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_ElectricRequests(ByVal entity As ElectricRequest)
		Me.SendPropertyChanging
		entity.BI_ElectricRequestUnit1 = Me
	End Sub
	
	Private Sub detach_ElectricRequests(ByVal entity As ElectricRequest)
		Me.SendPropertyChanging
		entity.BI_ElectricRequestUnit1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_RequestHeatingType")>  _
Public Class BI_RequestHeatingType
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _MW_RequestHeating As Global.System.Nullable(Of Short)
	
	Private _ElectricRequestHeatings As Global.System.Data.Linq.EntitySet(Of ElectricRequestHeating)
	
	Private _MW_RequestHeating1 As Global.System.Data.Linq.EntityRef(Of MW_RequestHeating)
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		Me._ElectricRequestHeatings = New Global.System.Data.Linq.EntitySet(Of ElectricRequestHeating)(AddressOf Me.attach_ElectricRequestHeatings, AddressOf Me.detach_ElectricRequestHeatings)
		Me._MW_RequestHeating1 = New Global.System.Data.Linq.EntityRef(Of MW_RequestHeating)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_RequestHeating", DbType:="SmallInt")>  _
	Public Property MW_RequestHeating() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_RequestHeating
		End Get
		Set
			If (Me._MW_RequestHeating.Equals(value) = false) Then
				If Me._MW_RequestHeating1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_RequestHeating = value
				Me.SendPropertyChanged("MW_RequestHeating")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RequestHeatingType_ElectricRequestHeating", Storage:="_ElectricRequestHeatings", ThisKey:="ID", OtherKey:="BI_RequestHeatingType")>  _
	Public Property ElectricRequestHeatings() As Global.System.Data.Linq.EntitySet(Of ElectricRequestHeating)
		Get
			Return Me._ElectricRequestHeatings
		End Get
		Set
			Me._ElectricRequestHeatings.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_RequestHeating_BI_RequestHeatingType", Storage:="_MW_RequestHeating1", ThisKey:="MW_RequestHeating", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_RequestHeating1() As MW_RequestHeating
		Get
			Return Me._MW_RequestHeating1.Entity
		End Get
		Set
			Dim previousValue As MW_RequestHeating = Me._MW_RequestHeating1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_RequestHeating1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._MW_RequestHeating1.Entity = Nothing
					previousValue.BI_RequestHeatingTypes.Remove(Me)
				End If
				Me._MW_RequestHeating1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.BI_RequestHeatingTypes.Add(Me)
					Me._MW_RequestHeating = value.ID
				Else
					Me._MW_RequestHeating = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_RequestHeating1")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_ElectricRequestHeatings(ByVal entity As ElectricRequestHeating)
		Me.SendPropertyChanging
		entity.BI_RequestHeatingType1 = Me
	End Sub
	
	Private Sub detach_ElectricRequestHeatings(ByVal entity As ElectricRequestHeating)
		Me.SendPropertyChanging
		entity.BI_RequestHeatingType1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_RequestUsage")>  _
Public Class BI_RequestUsage
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _ElectricRequestDiamonBranches As Global.System.Data.Linq.EntitySet(Of ElectricRequestDiamonBranch)
	
	Private _ElectricRequestRegularBranches As Global.System.Data.Linq.EntitySet(Of ElectricRequestRegularBranch)
	
	Private _ElectricRequestUnits As Global.System.Data.Linq.EntitySet(Of ElectricRequestUnit)
	
	Private _ElectricRequestBuildings As Global.System.Data.Linq.EntitySet(Of ElectricRequestBuilding)
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		Me._ElectricRequestDiamonBranches = New Global.System.Data.Linq.EntitySet(Of ElectricRequestDiamonBranch)(AddressOf Me.attach_ElectricRequestDiamonBranches, AddressOf Me.detach_ElectricRequestDiamonBranches)
		Me._ElectricRequestRegularBranches = New Global.System.Data.Linq.EntitySet(Of ElectricRequestRegularBranch)(AddressOf Me.attach_ElectricRequestRegularBranches, AddressOf Me.detach_ElectricRequestRegularBranches)
		Me._ElectricRequestUnits = New Global.System.Data.Linq.EntitySet(Of ElectricRequestUnit)(AddressOf Me.attach_ElectricRequestUnits, AddressOf Me.detach_ElectricRequestUnits)
		Me._ElectricRequestBuildings = New Global.System.Data.Linq.EntitySet(Of ElectricRequestBuilding)(AddressOf Me.attach_ElectricRequestBuildings, AddressOf Me.detach_ElectricRequestBuildings)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RequestUsage_ElectricRequestDiamonBranch", Storage:="_ElectricRequestDiamonBranches", ThisKey:="ID", OtherKey:="BI_RequestUsage")>  _
	Public Property ElectricRequestDiamonBranches() As Global.System.Data.Linq.EntitySet(Of ElectricRequestDiamonBranch)
		Get
			Return Me._ElectricRequestDiamonBranches
		End Get
		Set
			Me._ElectricRequestDiamonBranches.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RequestUsage_ElectricRequestRegularBranch", Storage:="_ElectricRequestRegularBranches", ThisKey:="ID", OtherKey:="BI_RequestUsage")>  _
	Public Property ElectricRequestRegularBranches() As Global.System.Data.Linq.EntitySet(Of ElectricRequestRegularBranch)
		Get
			Return Me._ElectricRequestRegularBranches
		End Get
		Set
			Me._ElectricRequestRegularBranches.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RequestUsage_ElectricRequestUnit", Storage:="_ElectricRequestUnits", ThisKey:="ID", OtherKey:="BI_RequestUsage")>  _
	Public Property ElectricRequestUnits() As Global.System.Data.Linq.EntitySet(Of ElectricRequestUnit)
		Get
			Return Me._ElectricRequestUnits
		End Get
		Set
			Me._ElectricRequestUnits.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RequestUsage_ElectricRequestBuilding", Storage:="_ElectricRequestBuildings", ThisKey:="ID", OtherKey:="BI_RequestUsage")>  _
	Public Property ElectricRequestBuildings() As Global.System.Data.Linq.EntitySet(Of ElectricRequestBuilding)
		Get
			Return Me._ElectricRequestBuildings
		End Get
		Set
			Me._ElectricRequestBuildings.Assign(value)
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_ElectricRequestDiamonBranches(ByVal entity As ElectricRequestDiamonBranch)
		Me.SendPropertyChanging
		entity.BI_RequestUsage1 = Me
	End Sub
	
	Private Sub detach_ElectricRequestDiamonBranches(ByVal entity As ElectricRequestDiamonBranch)
		Me.SendPropertyChanging
		entity.BI_RequestUsage1 = Nothing
	End Sub
	
	Private Sub attach_ElectricRequestRegularBranches(ByVal entity As ElectricRequestRegularBranch)
		Me.SendPropertyChanging
		entity.BI_RequestUsage1 = Me
	End Sub
	
	Private Sub detach_ElectricRequestRegularBranches(ByVal entity As ElectricRequestRegularBranch)
		Me.SendPropertyChanging
		entity.BI_RequestUsage1 = Nothing
	End Sub
	
	Private Sub attach_ElectricRequestUnits(ByVal entity As ElectricRequestUnit)
		Me.SendPropertyChanging
		entity.BI_RequestUsage1 = Me
	End Sub
	
	Private Sub detach_ElectricRequestUnits(ByVal entity As ElectricRequestUnit)
		Me.SendPropertyChanging
		entity.BI_RequestUsage1 = Nothing
	End Sub
	
	Private Sub attach_ElectricRequestBuildings(ByVal entity As ElectricRequestBuilding)
		Me.SendPropertyChanging
		entity.BI_RequestUsage1 = Me
	End Sub
	
	Private Sub detach_ElectricRequestBuildings(ByVal entity As ElectricRequestBuilding)
		Me.SendPropertyChanging
		entity.BI_RequestUsage1 = Nothing
	End Sub
End Class
