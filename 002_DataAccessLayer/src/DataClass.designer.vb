Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.PlanSetting")>  _
Public Class PlanSetting
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _CashPercent As System.Nullable(Of Double)
	
	Private _MemberPercent As System.Nullable(Of Double)
	
	Private _ControllerPercent As System.Nullable(Of Double)
	
	Private _PlanCourse As System.Nullable(Of Short)
	
	Private _ESIPercent As System.Nullable(Of Double)
	
	Private _PlanCourse1 As EntityRef(Of PlanCourse)
	
	#End Region
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._PlanCourse1 = New EntityRef(Of PlanCourse)()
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CashPercent", DbType:="Float")>  _
	Public Property CashPercent() As System.Nullable(Of Double)
		Get
			Return Me._CashPercent
		End Get
		Set
			If (Me._CashPercent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CashPercent = value
				Me.SendPropertyChanged("CashPercent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberPercent", DbType:="Float")>  _
	Public Property MemberPercent() As System.Nullable(Of Double)
		Get
			Return Me._MemberPercent
		End Get
		Set
			If (Me._MemberPercent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberPercent = value
				Me.SendPropertyChanged("MemberPercent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ControllerPercent", DbType:="Float")>  _
	Public Property ControllerPercent() As System.Nullable(Of Double)
		Get
			Return Me._ControllerPercent
		End Get
		Set
			If (Me._ControllerPercent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ControllerPercent = value
				Me.SendPropertyChanged("ControllerPercent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanCourse", DbType:="SmallInt")>  _
	Public Property PlanCourse() As System.Nullable(Of Short)
		Get
			Return Me._PlanCourse
		End Get
		Set
			If (Me._PlanCourse.Equals(value) = false) Then
				If Me._PlanCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._PlanCourse = value
				Me.SendPropertyChanged("PlanCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESIPercent", DbType:="Float")>  _
	Public Property ESIPercent() As System.Nullable(Of Double)
		Get
			Return Me._ESIPercent
		End Get
		Set
			If (Me._ESIPercent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ESIPercent = value
				Me.SendPropertyChanged("ESIPercent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PlanCourse_PlanSetting", Storage:="_PlanCourse1", ThisKey:="PlanCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property PlanCourse1() As PlanCourse
		Get
			Return Me._PlanCourse1.Entity
		End Get
		Set
			Dim previousValue As PlanCourse = Me._PlanCourse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._PlanCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._PlanCourse1.Entity = Nothing
					previousValue.PlanSettings.Remove(Me)
				End If
				Me._PlanCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanSettings.Add(Me)
					Me._PlanCourse = value.ID
				Else
					Me._PlanCourse = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("PlanCourse1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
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
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanCourse")>  _
Public Class PlanCourse
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _BeginDate As String
	
	Private _EndDate As String
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _PlanSettings As EntitySet(Of PlanSetting)
	
	#End Region
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._PlanSettings = New EntitySet(Of PlanSetting)(AddressOf Me.attach_PlanSettings, AddressOf Me.detach_PlanSettings)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BeginDate", DbType:="NChar(10)")>  _
	Public Property BeginDate() As String
		Get
			Return Me._BeginDate
		End Get
		Set
			If (String.Equals(Me._BeginDate, value) = false) Then
				Me.SendPropertyChanging
				Me._BeginDate = value
				Me.SendPropertyChanged("BeginDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NChar(10)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PlanCourse_PlanSetting", Storage:="_PlanSettings", ThisKey:="ID", OtherKey:="PlanCourse")>  _
	Public Property PlanSettings() As EntitySet(Of PlanSetting)
		Get
			Return Me._PlanSettings
		End Get
		Set
			Me._PlanSettings.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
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
	
	Private Sub attach_PlanSettings(ByVal entity As PlanSetting)
		Me.SendPropertyChanging
		entity.PlanCourse1 = Me
	End Sub
	
	Private Sub detach_PlanSettings(ByVal entity As PlanSetting)
		Me.SendPropertyChanging
		entity.PlanCourse1 = Nothing
	End Sub
End Class

<Table(Name:="dbo.GasModulePaymentInfo")>  _
Public Class GasModulePaymentInfo
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	#Region "Private Fields"
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	Private _GasModule As Decimal
	
	Private _IsEshkali As Boolean
	
	Private _SahmKarshenas As Long
	
	Private _RemainingValue As Long
	
	Private _TaxValue As Long
	
	Private _TotalESIValueExtra As Long
	
	Private _GasMemberCoreActivityRequestToPays As EntitySet(Of GasMemberCoreActivityRequestToPay)
	
	Private _GasMemberCoreActivityRequestTotalListToPays As EntitySet(Of GasMemberCoreActivityRequestTotalListToPay)
	
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._GasMemberCoreActivityRequestToPays = New EntitySet(Of GasMemberCoreActivityRequestToPay)(AddressOf Me.attach_GasMemberCoreActivityRequestToPays, AddressOf Me.detach_GasMemberCoreActivityRequestToPays)
		Me._GasMemberCoreActivityRequestTotalListToPays = New EntitySet(Of GasMemberCoreActivityRequestTotalListToPay)(AddressOf Me.attach_GasMemberCoreActivityRequestTotalListToPays, AddressOf Me.detach_GasMemberCoreActivityRequestTotalListToPays)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasModule", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property GasModule() As Decimal
		Get
			Return Me._GasModule
		End Get
		Set
			If ((Me._GasModule = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._GasModule = value
				Me.SendPropertyChanged("GasModule")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsEshkali", DbType:="Bit NOT NULL")>  _
	Public Property IsEshkali() As Boolean
		Get
			Return Me._IsEshkali
		End Get
		Set
			If ((Me._IsEshkali = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._IsEshkali = value
				Me.SendPropertyChanged("IsEshkali")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SahmKarshenas", DbType:="BigInt NOT NULL")>  _
	Public Property SahmKarshenas() As Long
		Get
			Return Me._SahmKarshenas
		End Get
		Set
			If ((Me._SahmKarshenas = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._SahmKarshenas = value
				Me.SendPropertyChanged("SahmKarshenas")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RemainingValue", DbType:="BigInt NOT NULL")>  _
	Public Property RemainingValue() As Long
		Get
			Return Me._RemainingValue
		End Get
		Set
			If ((Me._RemainingValue = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._RemainingValue = value
				Me.SendPropertyChanged("RemainingValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaxValue", DbType:="BigInt NOT NULL")>  _
	Public Property TaxValue() As Long
		Get
			Return Me._TaxValue
		End Get
		Set
			If ((Me._TaxValue = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._TaxValue = value
				Me.SendPropertyChanged("TaxValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalESIValueExtra", DbType:="BigInt NOT NULL")>  _
	Public Property TotalESIValueExtra() As Long
		Get
			Return Me._TotalESIValueExtra
		End Get
		Set
			If ((Me._TotalESIValueExtra = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._TotalESIValueExtra = value
				Me.SendPropertyChanged("TotalESIValueExtra")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModulePaymentInfo_GasMemberCoreActivityRequestToPay", Storage:="_GasMemberCoreActivityRequestToPays", ThisKey:="ID", OtherKey:="GasModulePaymentInfo")>  _
	Public Property GasMemberCoreActivityRequestToPays() As EntitySet(Of GasMemberCoreActivityRequestToPay)
		Get
			Return Me._GasMemberCoreActivityRequestToPays
		End Get
		Set
			Me._GasMemberCoreActivityRequestToPays.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModulePaymentInfo_GasMemberCoreActivityRequestTotalListToPay", Storage:="_GasMemberCoreActivityRequestTotalListToPays", ThisKey:="ID", OtherKey:="GasModulePaymentInfo")>  _
	Public Property GasMemberCoreActivityRequestTotalListToPays() As EntitySet(Of GasMemberCoreActivityRequestTotalListToPay)
		Get
			Return Me._GasMemberCoreActivityRequestTotalListToPays
		End Get
		Set
			Me._GasMemberCoreActivityRequestTotalListToPays.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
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
	
	Private Sub attach_GasMemberCoreActivityRequestToPays(ByVal entity As GasMemberCoreActivityRequestToPay)
		Me.SendPropertyChanging
		entity.GasModulePaymentInfo1 = Me
	End Sub
	
	Private Sub detach_GasMemberCoreActivityRequestToPays(ByVal entity As GasMemberCoreActivityRequestToPay)
		Me.SendPropertyChanging
		entity.GasModulePaymentInfo1 = Nothing
	End Sub
	
	Private Sub attach_GasMemberCoreActivityRequestTotalListToPays(ByVal entity As GasMemberCoreActivityRequestTotalListToPay)
		Me.SendPropertyChanging
		entity.GasModulePaymentInfo1 = Me
	End Sub
	
	Private Sub detach_GasMemberCoreActivityRequestTotalListToPays(ByVal entity As GasMemberCoreActivityRequestTotalListToPay)
		Me.SendPropertyChanging
		entity.GasModulePaymentInfo1 = Nothing
	End Sub
End Class
