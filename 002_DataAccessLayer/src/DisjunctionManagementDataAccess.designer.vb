<Global.System.Data.Linq.Mapping.TableAttribute(Name:="disjunction.BI_DurationDisjunction")>  _
Public Class BI_DurationDisjunction
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _DayCount As System.Nullable(Of Short)
	
	Private _DisjunctionProjectNIDs As System.Data.Linq.EntitySet(Of DisjunctionProjectNID)
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		Me._DisjunctionProjectNIDs = New System.Data.Linq.EntitySet(Of DisjunctionProjectNID)(AddressOf Me.attach_DisjunctionProjectNIDs, AddressOf Me.detach_DisjunctionProjectNIDs)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DayCount", DbType:="SmallInt")>  _
	Public Property DayCount() As System.Nullable(Of Short)
		Get
			Return Me._DayCount
		End Get
		Set
			If (Me._DayCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DayCount = value
				Me.SendPropertyChanged("DayCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_DurationDisjunction_DisjunctionProjectNID", Storage:="_DisjunctionProjectNIDs", ThisKey:="ID", OtherKey:="BI_DurationDisjunction")>  _
	Public Property DisjunctionProjectNIDs() As System.Data.Linq.EntitySet(Of DisjunctionProjectNID)
		Get
			Return Me._DisjunctionProjectNIDs
		End Get
		Set
			Me._DisjunctionProjectNIDs.Assign(value)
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
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_DisjunctionProjectNIDs(ByVal entity As DisjunctionProjectNID)
		Me.SendPropertyChanging
		entity.BI_DurationDisjunction1 = Me
	End Sub
	
	Private Sub detach_DisjunctionProjectNIDs(ByVal entity As DisjunctionProjectNID)
		Me.SendPropertyChanging
		entity.BI_DurationDisjunction1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="disjunction.MW_DisjunctionStatuse")>  _
Public Class MW_DisjunctionStatuse
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _DisjunctionProjectNIDs As System.Data.Linq.EntitySet(Of DisjunctionProjectNID)
	
	Private _DisjunctionProjectNIDs1 As System.Data.Linq.EntitySet(Of DisjunctionProjectNID)
	
	Private _DisjunctionCores As System.Data.Linq.EntitySet(Of DisjunctionCore)
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		Me._DisjunctionProjectNIDs = New System.Data.Linq.EntitySet(Of DisjunctionProjectNID)(AddressOf Me.attach_DisjunctionProjectNIDs, AddressOf Me.detach_DisjunctionProjectNIDs)
		Me._DisjunctionProjectNIDs1 = New System.Data.Linq.EntitySet(Of DisjunctionProjectNID)(AddressOf Me.attach_DisjunctionProjectNIDs1, AddressOf Me.detach_DisjunctionProjectNIDs1)
		Me._DisjunctionCores = New System.Data.Linq.EntitySet(Of DisjunctionCore)(AddressOf Me.attach_DisjunctionCores, AddressOf Me.detach_DisjunctionCores)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_DisjunctionStatuse_DisjunctionProjectNID", Storage:="_DisjunctionProjectNIDs", ThisKey:="ID", OtherKey:="MW_DisjunctionStatusePishTafkik")>  _
	Public Property DisjunctionProjectNIDs() As System.Data.Linq.EntitySet(Of DisjunctionProjectNID)
		Get
			Return Me._DisjunctionProjectNIDs
		End Get
		Set
			Me._DisjunctionProjectNIDs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_DisjunctionStatuse_DisjunctionProjectNID1", Storage:="_DisjunctionProjectNIDs1", ThisKey:="ID", OtherKey:="MW_DisjunctionStatuseTafkik")>  _
	Public Property DisjunctionProjectNIDs1() As System.Data.Linq.EntitySet(Of DisjunctionProjectNID)
		Get
			Return Me._DisjunctionProjectNIDs1
		End Get
		Set
			Me._DisjunctionProjectNIDs1.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_DisjunctionStatuse_DisjunctionCore", Storage:="_DisjunctionCores", ThisKey:="ID", OtherKey:="MW_DisjunctionStatuse")>  _
	Public Property DisjunctionCores() As System.Data.Linq.EntitySet(Of DisjunctionCore)
		Get
			Return Me._DisjunctionCores
		End Get
		Set
			Me._DisjunctionCores.Assign(value)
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
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_DisjunctionProjectNIDs(ByVal entity As DisjunctionProjectNID)
		Me.SendPropertyChanging
		entity.MW_DisjunctionStatuse = Me
	End Sub
	
	Private Sub detach_DisjunctionProjectNIDs(ByVal entity As DisjunctionProjectNID)
		Me.SendPropertyChanging
		entity.MW_DisjunctionStatuse = Nothing
	End Sub
	
	Private Sub attach_DisjunctionProjectNIDs1(ByVal entity As DisjunctionProjectNID)
		Me.SendPropertyChanging
		entity.MW_DisjunctionStatuse1 = Me
	End Sub
	
	Private Sub detach_DisjunctionProjectNIDs1(ByVal entity As DisjunctionProjectNID)
		Me.SendPropertyChanging
		entity.MW_DisjunctionStatuse1 = Nothing
	End Sub
	
	Private Sub attach_DisjunctionCores(ByVal entity As DisjunctionCore)
		Me.SendPropertyChanging
		entity.MW_DisjunctionStatuse1 = Me
	End Sub
	
	Private Sub detach_DisjunctionCores(ByVal entity As DisjunctionCore)
		Me.SendPropertyChanging
		entity.MW_DisjunctionStatuse1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.VwResourceAccess")>  _
Public Class VwResourceAccess
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _Comment As String
	
	Private _SortOrder As System.Nullable(Of Integer)
	
	Private _IconUrl As String
	
	Private _ResourceAgentParent As System.Nullable(Of Integer)
	
	Private _MW_ResourceType As System.Nullable(Of Integer)
	
	Private _MW_ConfirmNeeded As System.Nullable(Of Integer)
	
	Private _MW_ResourceModeling As System.Nullable(Of Integer)
	
	Private _UserAgent As System.Nullable(Of Integer)
	
	Private _RoleAgent As System.Nullable(Of Integer)
	
	Private _SecurAccess As Integer
	
	Private _MW_PersonelAgentRole As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL")>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me._ID = value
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
				Me._Description = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(500)")>  _
	Public Property Comment() As String
		Get
			Return Me._Comment
		End Get
		Set
			If (String.Equals(Me._Comment, value) = false) Then
				Me._Comment = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SortOrder", DbType:="Int")>  _
	Public Property SortOrder() As System.Nullable(Of Integer)
		Get
			Return Me._SortOrder
		End Get
		Set
			If (Me._SortOrder.Equals(value) = false) Then
				Me._SortOrder = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IconUrl", DbType:="NVarChar(250)")>  _
	Public Property IconUrl() As String
		Get
			Return Me._IconUrl
		End Get
		Set
			If (String.Equals(Me._IconUrl, value) = false) Then
				Me._IconUrl = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResourceAgentParent", DbType:="Int")>  _
	Public Property ResourceAgentParent() As System.Nullable(Of Integer)
		Get
			Return Me._ResourceAgentParent
		End Get
		Set
			If (Me._ResourceAgentParent.Equals(value) = false) Then
				Me._ResourceAgentParent = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ResourceType", DbType:="Int")>  _
	Public Property MW_ResourceType() As System.Nullable(Of Integer)
		Get
			Return Me._MW_ResourceType
		End Get
		Set
			If (Me._MW_ResourceType.Equals(value) = false) Then
				Me._MW_ResourceType = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ConfirmNeeded", DbType:="Int")>  _
	Public Property MW_ConfirmNeeded() As System.Nullable(Of Integer)
		Get
			Return Me._MW_ConfirmNeeded
		End Get
		Set
			If (Me._MW_ConfirmNeeded.Equals(value) = false) Then
				Me._MW_ConfirmNeeded = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ResourceModeling", DbType:="Int")>  _
	Public Property MW_ResourceModeling() As System.Nullable(Of Integer)
		Get
			Return Me._MW_ResourceModeling
		End Get
		Set
			If (Me._MW_ResourceModeling.Equals(value) = false) Then
				Me._MW_ResourceModeling = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserAgent", DbType:="Int")>  _
	Public Property UserAgent() As System.Nullable(Of Integer)
		Get
			Return Me._UserAgent
		End Get
		Set
			If (Me._UserAgent.Equals(value) = false) Then
				Me._UserAgent = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RoleAgent", DbType:="Int")>  _
	Public Property RoleAgent() As System.Nullable(Of Integer)
		Get
			Return Me._RoleAgent
		End Get
		Set
			If (Me._RoleAgent.Equals(value) = false) Then
				Me._RoleAgent = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecurAccess", DbType:="Int NOT NULL")>  _
	Public Property SecurAccess() As Integer
		Get
			Return Me._SecurAccess
		End Get
		Set
			If ((Me._SecurAccess = value)  _
						= false) Then
				Me._SecurAccess = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_PersonelAgentRole", DbType:="Int")>  _
	Public Property MW_PersonelAgentRole() As System.Nullable(Of Integer)
		Get
			Return Me._MW_PersonelAgentRole
		End Get
		Set
			If (Me._MW_PersonelAgentRole.Equals(value) = false) Then
				Me._MW_PersonelAgentRole = value
			End If
		End Set
	End Property
End Class
