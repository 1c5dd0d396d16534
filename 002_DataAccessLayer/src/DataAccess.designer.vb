Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.BI_TariffGroupProjectOther")>  _
Partial Public Class BI_TariffGroupProjectOther
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _BI_TariffGroupProject As System.Nullable(Of Integer)
	
	Private _PricePerMeter As System.Nullable(Of Integer)
	
	Private _PercentOfValue As System.Nullable(Of Integer)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_City As System.Nullable(Of Integer)
	
	Private _BI_EsRegion As System.Nullable(Of Integer)
	
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _BI_EsRegion1 As EntityRef(Of BI_EsRegion)
	
	Private _BI_TariffGroupProject1 As EntityRef(Of BI_TariffGroupProject)
	
	#Region "Extensibility Method Declarations"
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(value As Integer)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnBI_TariffGroupProjectChanging(value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnBI_TariffGroupProjectChanged()
	End Sub
	Partial Private Sub OnPricePerMeterChanging(value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnPricePerMeterChanged()
	End Sub
	Partial Private Sub OnPercentOfValueChanging(value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnPercentOfValueChanged()
	End Sub
	Partial Private Sub OnModifierChanging(value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnModifierChanged()
	End Sub
	Partial Private Sub OnModifiedDateChanging(value As String)
	End Sub
	Partial Private Sub OnModifiedDateChanged()
	End Sub
	Partial Private Sub OnCreatorChanging(value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnCreatorChanged()
	End Sub
	Partial Private Sub OnCreatedDateChanging(value As String)
	End Sub
	Partial Private Sub OnCreatedDateChanged()
	End Sub
	Partial Private Sub OnBI_CityChanging(value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnBI_CityChanged()
	End Sub
	Partial Private Sub OnBI_EsRegionChanging(value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnBI_EsRegionChanged()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._BI_City1 = New EntityRef(Of BI_City)()
		Me._BI_EsRegion1 = New EntityRef(Of BI_EsRegion)()
		Me._BI_TariffGroupProject1 = New EntityRef(Of BI_TariffGroupProject)()
		OnCreated
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	<Column(Storage:="_BI_TariffGroupProject", DbType:="Int")>  _
	Public Property BI_TariffGroupProject() As System.Nullable(Of Integer)
		Get
			Return Me._BI_TariffGroupProject
		End Get
		Set
			If (Me._BI_TariffGroupProject.Equals(value) = false) Then
				If Me._BI_TariffGroupProject1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_TariffGroupProjectChanging(value)
				Me.SendPropertyChanging
				Me._BI_TariffGroupProject = value
				Me.SendPropertyChanged("BI_TariffGroupProject")
				Me.OnBI_TariffGroupProjectChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_PricePerMeter", DbType:="Int")>  _
	Public Property PricePerMeter() As System.Nullable(Of Integer)
		Get
			Return Me._PricePerMeter
		End Get
		Set
			If (Me._PricePerMeter.Equals(value) = false) Then
				Me.OnPricePerMeterChanging(value)
				Me.SendPropertyChanging
				Me._PricePerMeter = value
				Me.SendPropertyChanged("PricePerMeter")
				Me.OnPricePerMeterChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_PercentOfValue", DbType:="Int")>  _
	Public Property PercentOfValue() As System.Nullable(Of Integer)
		Get
			Return Me._PercentOfValue
		End Get
		Set
			If (Me._PercentOfValue.Equals(value) = false) Then
				Me.OnPercentOfValueChanging(value)
				Me.SendPropertyChanging
				Me._PercentOfValue = value
				Me.SendPropertyChanged("PercentOfValue")
				Me.OnPercentOfValueChanged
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
				Me.OnBI_CityChanging(value)
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
				Me.OnBI_CityChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_EsRegion", DbType:="Int")>  _
	Public Property BI_EsRegion() As System.Nullable(Of Integer)
		Get
			Return Me._BI_EsRegion
		End Get
		Set
			If (Me._BI_EsRegion.Equals(value) = false) Then
				If Me._BI_EsRegion1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_EsRegionChanging(value)
				Me.SendPropertyChanging
				Me._BI_EsRegion = value
				Me.SendPropertyChanged("BI_EsRegion")
				Me.OnBI_EsRegionChanged
			End If
		End Set
	End Property
	
	<Association(Name:="BI_City_BI_TariffGroupProjectOther", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_City1.Entity = Nothing
					previousValue.BI_TariffGroupProjectOthers.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_TariffGroupProjectOthers.Add(Me)
					Me._BI_City = value.ID
				Else
					Me._BI_City = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	<Association(Name:="BI_EsRegion_BI_TariffGroupProjectOther", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_EsRegion1() As BI_EsRegion
		Get
			Return Me._BI_EsRegion1.Entity
		End Get
		Set
			Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_EsRegion1.Entity = Nothing
					previousValue.BI_TariffGroupProjectOthers.Remove(Me)
				End If
				Me._BI_EsRegion1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_TariffGroupProjectOthers.Add(Me)
					Me._BI_EsRegion = value.ID
				Else
					Me._BI_EsRegion = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_EsRegion1")
			End If
		End Set
	End Property
	
	<Association(Name:="BI_TariffGroupProject_BI_TariffGroupProjectOther", Storage:="_BI_TariffGroupProject1", ThisKey:="BI_TariffGroupProject", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_TariffGroupProject1() As BI_TariffGroupProject
		Get
			Return Me._BI_TariffGroupProject1.Entity
		End Get
		Set
			Dim previousValue As BI_TariffGroupProject = Me._BI_TariffGroupProject1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_TariffGroupProject1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_TariffGroupProject1.Entity = Nothing
					previousValue.BI_TariffGroupProjectOthers.Remove(Me)
				End If
				Me._BI_TariffGroupProject1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_TariffGroupProjectOthers.Add(Me)
					Me._BI_TariffGroupProject = value.ID
				Else
					Me._BI_TariffGroupProject = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_TariffGroupProject1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Table(Name:="dbo.MW_CompanyMemberExitType")>  _
Partial Public Class MW_CompanyMemberExitType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _CompanyMemberForActivities As EntitySet(Of CompanyMemberForActivity)
	
	#Region "Extensibility Method Declarations"
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(value As Short)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnDescriptionChanging(value As String)
	End Sub
	Partial Private Sub OnDescriptionChanged()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._CompanyMemberForActivities = New EntitySet(Of CompanyMemberForActivity)(AddressOf Me.attach_CompanyMemberForActivities, AddressOf Me.detach_CompanyMemberForActivities)
		OnCreated
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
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
	
	<Column(Storage:="_Description", DbType:="NVarChar(50)")>  _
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
	
	<Association(Name:="MW_CompanyMemberExitType_CompanyMemberForActivity", Storage:="_CompanyMemberForActivities", ThisKey:="ID", OtherKey:="MW_CompanyMemberExitType")>  _
	Public Property CompanyMemberForActivities() As EntitySet(Of CompanyMemberForActivity)
		Get
			Return Me._CompanyMemberForActivities
		End Get
		Set
			Me._CompanyMemberForActivities.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
		Me.SendPropertyChanging
		entity.MW_CompanyMemberExitType1 = Me
	End Sub
	
	Private Sub detach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
		Me.SendPropertyChanging
		entity.MW_CompanyMemberExitType1 = Nothing
	End Sub
End Class
