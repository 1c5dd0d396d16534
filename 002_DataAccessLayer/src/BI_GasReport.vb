Option Strict On
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_GasReport")>  _
Partial Public Class[BI_GasReport]
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As Global.System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Global.System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _GasRequestCores As Global.System.Data.Linq.EntitySet(Of GasRequestCore)
	
	Private _GasModuleLogs As Global.System.Data.Linq.EntitySet(Of GasModuleLog)
	
	Private _GasRequestTwoPounds As Global.System.Data.Linq.EntitySet(Of GasRequestTwoPound)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As Global.System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(ByVal value As Short)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnDescriptionChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnDescriptionChanged()
	End Sub
	Partial Private Sub OnEntityCodeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnEntityCodeChanged()
	End Sub
	Partial Private Sub OnModifierChanging(ByVal value As Global.System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnModifierChanged()
	End Sub
	Partial Private Sub OnModifiedDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnModifiedDateChanged()
	End Sub
	Partial Private Sub OnCreatorChanging(ByVal value As Global.System.Nullable(Of Integer))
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
		Me._GasRequestCores = New Global.System.Data.Linq.EntitySet(Of GasRequestCore)(AddressOf Me.attach_GasRequestCores, AddressOf Me.detach_GasRequestCores)
		Me._GasModuleLogs = New Global.System.Data.Linq.EntitySet(Of GasModuleLog)(AddressOf Me.attach_GasModuleLogs, AddressOf Me.detach_GasModuleLogs)
		Me._GasRequestTwoPounds = New Global.System.Data.Linq.EntitySet(Of GasRequestTwoPound)(AddressOf Me.attach_GasRequestTwoPounds, AddressOf Me.detach_GasRequestTwoPounds)
		Me.OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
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
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Global.System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Global.System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasReport_GasRequestCore", Storage:="_GasRequestCores", ThisKey:="ID", OtherKey:="BI_GasReport")>  _
	Public Property GasRequestCores() As Global.System.Data.Linq.EntitySet(Of GasRequestCore)
		Get
			Return Me._GasRequestCores
		End Get
		Set
			Me._GasRequestCores.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasReport_GasModuleLog", Storage:="_GasModuleLogs", ThisKey:="ID", OtherKey:="BI_GasReport")>  _
	Public Property GasModuleLogs() As Global.System.Data.Linq.EntitySet(Of GasModuleLog)
		Get
			Return Me._GasModuleLogs
		End Get
		Set
			Me._GasModuleLogs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasReport_GasRequestTwoPound", Storage:="_GasRequestTwoPounds", ThisKey:="ID", OtherKey:="BI_GasRegion")>  _
	Public Property GasRequestTwoPounds() As Global.System.Data.Linq.EntitySet(Of GasRequestTwoPound)
		Get
			Return Me._GasRequestTwoPounds
		End Get
		Set
			Me._GasRequestTwoPounds.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, Global.DataAccessLayer.BI_GasReport.emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_GasRequestCores(ByVal entity As GasRequestCore)
		Me.SendPropertyChanging
		entity.BI_GasReport1 = Me
	End Sub
	
	Private Sub detach_GasRequestCores(ByVal entity As GasRequestCore)
		Me.SendPropertyChanging
		entity.BI_GasReport1 = Nothing
	End Sub
	
	Private Sub attach_GasModuleLogs(ByVal entity As GasModuleLog)
		Me.SendPropertyChanging
		entity.BI_GasReport1 = Me
	End Sub
	
	Private Sub detach_GasModuleLogs(ByVal entity As GasModuleLog)
		Me.SendPropertyChanging
		entity.BI_GasReport1 = Nothing
	End Sub
	
	Private Sub attach_GasRequestTwoPounds(ByVal entity As GasRequestTwoPound)
		Me.SendPropertyChanging
		entity.BI_GasReport = Me
	End Sub
	
	Private Sub detach_GasRequestTwoPounds(ByVal entity As GasRequestTwoPound)
		Me.SendPropertyChanging
		entity.BI_GasReport = Nothing
	End Sub
End Class
