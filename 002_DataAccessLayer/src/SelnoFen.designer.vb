Option Strict On
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel
Imports System
Imports System.Collections.Generic


<Table(Name:="dbo.SelnoFenSubSystem")>  _
Partial Public Class SelnoFenSubSystem
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _MW_ModelType As System.Nullable(Of Integer)
	
	Private _BussinessObject As String
	
	Private _FunctionName As String
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		OnCreated
	End Sub
	
	<Column(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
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
	
	<Column(Storage:="_MW_ModelType", DbType:="Int")>  _
	Public Property MW_ModelType() As System.Nullable(Of Integer)
		Get
			Return Me._MW_ModelType
		End Get
		Set
			If (Me._MW_ModelType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_ModelType = value
				Me.SendPropertyChanged("MW_ModelType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BussinessObject", DbType:="NVarChar(250)")>  _
	Public Property BussinessObject() As String
		Get
			Return Me._BussinessObject
		End Get
		Set
			If (String.Equals(Me._BussinessObject, value) = false) Then
				Me.SendPropertyChanging
				Me._BussinessObject = value
				Me.SendPropertyChanged("BussinessObject")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FunctionName", DbType:="NVarChar(250)")>  _
	Public Property FunctionName() As String
		Get
			Return Me._FunctionName
		End Get
		Set
			If (String.Equals(Me._FunctionName, value) = false) Then
				Me.SendPropertyChanging
				Me._FunctionName = value
				Me.SendPropertyChanged("FunctionName")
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

<Table(Name:="dbo.SelnoFenUISaveState")>  _
Partial Public Class SelnoFenUISaveState
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _UIName As String
	
	Private _UIID As String
	
	Private _MW_UIObjectType As System.Nullable(Of Integer)
	
	Private _MW_UIObjectProperty As System.Nullable(Of Integer)
	
	Private _ValueSetting As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		OnCreated
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(32,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_UIName", DbType:="NVarChar(250)")>  _
	Public Property UIName() As String
		Get
			Return Me._UIName
		End Get
		Set
			If (String.Equals(Me._UIName, value) = false) Then
				Me.SendPropertyChanging
				Me._UIName = value
				Me.SendPropertyChanged("UIName")
			End If
		End Set
	End Property
	
	<Column(Storage:="_UIID", DbType:="NVarChar(500)")>  _
	Public Property UIID() As String
		Get
			Return Me._UIID
		End Get
		Set
			If (String.Equals(Me._UIID, value) = false) Then
				Me.SendPropertyChanging
				Me._UIID = value
				Me.SendPropertyChanged("UIID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_UIObjectType", DbType:="Int")>  _
	Public Property MW_UIObjectType() As System.Nullable(Of Integer)
		Get
			Return Me._MW_UIObjectType
		End Get
		Set
			If (Me._MW_UIObjectType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_UIObjectType = value
				Me.SendPropertyChanged("MW_UIObjectType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_UIObjectProperty", DbType:="Int")>  _
	Public Property MW_UIObjectProperty() As System.Nullable(Of Integer)
		Get
			Return Me._MW_UIObjectProperty
		End Get
		Set
			If (Me._MW_UIObjectProperty.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_UIObjectProperty = value
				Me.SendPropertyChanged("MW_UIObjectProperty")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ValueSetting", DbType:="NVarChar(3500)")>  _
	Public Property ValueSetting() As String
		Get
			Return Me._ValueSetting
		End Get
		Set
			If (String.Equals(Me._ValueSetting, value) = false) Then
				Me.SendPropertyChanging
				Me._ValueSetting = value
				Me.SendPropertyChanged("ValueSetting")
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
	
	<Column(Storage:="_CreatedDate", DbType:="NVarChar(50)")>  _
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

<Table(Name:="dbo.SelnoFenWizardStep")>  _
Partial Public Class SelnoFenWizardStep
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _BI_SelnoFenWizardType As System.Nullable(Of Integer)
	
	Private _StepOrder As System.Nullable(Of Integer)
	
	Private _MW_SelnoFenJQueryEffect As System.Nullable(Of Integer)
	
	Private _SelnoFenWizardUI As System.Nullable(Of Integer)
	
	Private _BI_SelnoFenWizardType1 As EntityRef(Of BI_SelnoFenWizardType)
	
	Private _SelnoFenWizardUI1 As EntityRef(Of SelnoFenWizardUI)
	
	Private _MW_SelnoFenJQueryEffect1 As EntityRef(Of MW_SelnoFenJQueryEffect)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._BI_SelnoFenWizardType1 = New EntityRef(Of BI_SelnoFenWizardType)
		Me._SelnoFenWizardUI1 = New EntityRef(Of SelnoFenWizardUI)
		Me._MW_SelnoFenJQueryEffect1 = New EntityRef(Of MW_SelnoFenJQueryEffect)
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
	
	<Column(Storage:="_BI_SelnoFenWizardType", DbType:="Int")>  _
	Public Property BI_SelnoFenWizardType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_SelnoFenWizardType
		End Get
		Set
			If (Me._BI_SelnoFenWizardType.Equals(value) = false) Then
				If Me._BI_SelnoFenWizardType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_SelnoFenWizardType = value
				Me.SendPropertyChanged("BI_SelnoFenWizardType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_StepOrder", DbType:="Int")>  _
	Public Property StepOrder() As System.Nullable(Of Integer)
		Get
			Return Me._StepOrder
		End Get
		Set
			If (Me._StepOrder.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._StepOrder = value
				Me.SendPropertyChanged("StepOrder")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_SelnoFenJQueryEffect", DbType:="Int")>  _
	Public Property MW_SelnoFenJQueryEffect() As System.Nullable(Of Integer)
		Get
			Return Me._MW_SelnoFenJQueryEffect
		End Get
		Set
			If (Me._MW_SelnoFenJQueryEffect.Equals(value) = false) Then
				If Me._MW_SelnoFenJQueryEffect1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_SelnoFenJQueryEffect = value
				Me.SendPropertyChanged("MW_SelnoFenJQueryEffect")
			End If
		End Set
	End Property
	
	<Column(Storage:="_SelnoFenWizardUI", DbType:="Int")>  _
	Public Property SelnoFenWizardUI() As System.Nullable(Of Integer)
		Get
			Return Me._SelnoFenWizardUI
		End Get
		Set
			If (Me._SelnoFenWizardUI.Equals(value) = false) Then
				If Me._SelnoFenWizardUI1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._SelnoFenWizardUI = value
				Me.SendPropertyChanged("SelnoFenWizardUI")
			End If
		End Set
	End Property
	
	<Association(Name:="BI_SelnoFenWizardType_SelnoFenWizardStep", Storage:="_BI_SelnoFenWizardType1", ThisKey:="BI_SelnoFenWizardType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_SelnoFenWizardType1() As BI_SelnoFenWizardType
		Get
			Return Me._BI_SelnoFenWizardType1.Entity
		End Get
		Set
			Dim previousValue As BI_SelnoFenWizardType = Me._BI_SelnoFenWizardType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_SelnoFenWizardType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_SelnoFenWizardType1.Entity = Nothing
					previousValue.SelnoFenWizardSteps.Remove(Me)
				End If
				Me._BI_SelnoFenWizardType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.SelnoFenWizardSteps.Add(Me)
					Me._BI_SelnoFenWizardType = value.ID
				Else
					Me._BI_SelnoFenWizardType = Nothing
				End If
				Me.SendPropertyChanged("BI_SelnoFenWizardType1")
			End If
		End Set
	End Property
	
	<Association(Name:="SelnoFenWizardUI_SelnoFenWizardStep", Storage:="_SelnoFenWizardUI1", ThisKey:="SelnoFenWizardUI", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property SelnoFenWizardUI1() As SelnoFenWizardUI
		Get
			Return Me._SelnoFenWizardUI1.Entity
		End Get
		Set
			Dim previousValue As SelnoFenWizardUI = Me._SelnoFenWizardUI1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._SelnoFenWizardUI1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._SelnoFenWizardUI1.Entity = Nothing
					previousValue.SelnoFenWizardSteps.Remove(Me)
				End If
				Me._SelnoFenWizardUI1.Entity = value
				If (Not (value) Is Nothing) Then
					value.SelnoFenWizardSteps.Add(Me)
					Me._SelnoFenWizardUI = value.ID
				Else
					Me._SelnoFenWizardUI = Nothing
				End If
				Me.SendPropertyChanged("SelnoFenWizardUI1")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_SelnoFenJQueryEffect_SelnoFenWizardStep", Storage:="_MW_SelnoFenJQueryEffect1", ThisKey:="MW_SelnoFenJQueryEffect", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_SelnoFenJQueryEffect1() As MW_SelnoFenJQueryEffect
		Get
			Return Me._MW_SelnoFenJQueryEffect1.Entity
		End Get
		Set
			Dim previousValue As MW_SelnoFenJQueryEffect = Me._MW_SelnoFenJQueryEffect1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_SelnoFenJQueryEffect1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_SelnoFenJQueryEffect1.Entity = Nothing
					previousValue.SelnoFenWizardSteps.Remove(Me)
				End If
				Me._MW_SelnoFenJQueryEffect1.Entity = value
				If (Not (value) Is Nothing) Then
					value.SelnoFenWizardSteps.Add(Me)
					Me._MW_SelnoFenJQueryEffect = value.ID
				Else
					Me._MW_SelnoFenJQueryEffect = Nothing
				End If
				Me.SendPropertyChanged("MW_SelnoFenJQueryEffect1")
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
