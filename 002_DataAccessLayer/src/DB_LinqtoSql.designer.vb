Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


'''<summary>
'''There are no comments for PlanOwnerStructureType in the schema.
'''</summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanOwnerStructureType")>  _
Partial Public Class PlanOwnerStructureType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _OwnerPlanRequest As System.Nullable(Of Decimal)
	
	Private _BI_StructureType As System.Nullable(Of Integer)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_StructureType1 As EntityRef(Of BI_StructureType)
	
	Private _OwnerPlanRequest1 As EntityRef(Of OwnerPlanRequest)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(ByVal value As Decimal)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnOwnerPlanRequestChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnOwnerPlanRequestChanged()
	End Sub
	Partial Private Sub OnBI_StructureTypeChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnBI_StructureTypeChanged()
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
		_BI_StructureType1 = CType(Nothing,EntityRef(Of BI_StructureType))
		_OwnerPlanRequest1 = CType(Nothing,EntityRef(Of OwnerPlanRequest))
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerPlanRequest", DbType:="Decimal(36,0)")>  _
	Public Property OwnerPlanRequest() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerPlanRequest
		End Get
		Set
			If (Me._OwnerPlanRequest.Equals(value) = false) Then
				If Me._OwnerPlanRequest1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnOwnerPlanRequestChanging(value)
				Me.SendPropertyChanging
				Me._OwnerPlanRequest = value
				Me.SendPropertyChanged("OwnerPlanRequest")
				Me.OnOwnerPlanRequestChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_StructureType", DbType:="Int")>  _
	Public Property BI_StructureType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_StructureType
		End Get
		Set
			If (Me._BI_StructureType.Equals(value) = false) Then
				If Me._BI_StructureType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnBI_StructureTypeChanging(value)
				Me.SendPropertyChanging
				Me._BI_StructureType = value
				Me.SendPropertyChanged("BI_StructureType")
				Me.OnBI_StructureTypeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_StructureType_PlanOwnerStructureType", Storage:="_BI_StructureType1", ThisKey:="BI_StructureType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_StructureType1() As BI_StructureType
		Get
			Return Me._BI_StructureType1.Entity
		End Get
		Set
			Dim previousValue As BI_StructureType = Me._BI_StructureType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_StructureType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_StructureType1.Entity = Nothing
					previousValue.PlanOwnerStructureTypes.Remove(Me)
				End If
				Me._BI_StructureType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanOwnerStructureTypes.Add(Me)
					Me._BI_StructureType = value.ID
				Else
					Me._BI_StructureType = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("BI_StructureType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerPlanRequest_PlanOwnerStructureType", Storage:="_OwnerPlanRequest1", ThisKey:="OwnerPlanRequest", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property OwnerPlanRequest1() As OwnerPlanRequest
		Get
			Return Me._OwnerPlanRequest1.Entity
		End Get
		Set
			Dim previousValue As OwnerPlanRequest = Me._OwnerPlanRequest1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerPlanRequest1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._OwnerPlanRequest1.Entity = Nothing
					previousValue.PlanOwnerStructureTypes.Remove(Me)
				End If
				Me._OwnerPlanRequest1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanOwnerStructureTypes.Add(Me)
					Me._OwnerPlanRequest = value.ID
				Else
					Me._OwnerPlanRequest = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("OwnerPlanRequest1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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

'''<summary>
'''There are no comments for PlanMemberCoreDeclareCandidateLog in the schema.
'''</summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanMemberCoreDeclareCandidateLog")>  _
Partial Public Class PlanMemberCoreDeclareCandidateLog
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _BI_PlanRefStartDate As System.Nullable(Of Decimal)
	
	Private _DistirictLimitation As String
	
	Private _PlanMinMetraj As System.Nullable(Of Integer)
	
	Private _PlanMinFloor As System.Nullable(Of Integer)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _MemberDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_PlanRefStartDate1 As EntityRef(Of BI_PlanRefStartDate)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(ByVal value As Decimal)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnBI_PlanRefStartDateChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnBI_PlanRefStartDateChanged()
	End Sub
	Partial Private Sub OnDistirictLimitationChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnDistirictLimitationChanged()
	End Sub
	Partial Private Sub OnPlanMinMetrajChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnPlanMinMetrajChanged()
	End Sub
	Partial Private Sub OnPlanMinFloorChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnPlanMinFloorChanged()
	End Sub
	Partial Private Sub OnMemberCoreChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnMemberCoreChanged()
	End Sub
	Partial Private Sub OnMemberDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnMemberDateChanged()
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
		_BI_PlanRefStartDate1 = CType(Nothing,EntityRef(Of BI_PlanRefStartDate))
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_PlanRefStartDate", DbType:="Decimal(18,0)")>  _
	Public Property BI_PlanRefStartDate() As System.Nullable(Of Decimal)
		Get
			Return Me._BI_PlanRefStartDate
		End Get
		Set
			If (Me._BI_PlanRefStartDate.Equals(value) = false) Then
				If Me._BI_PlanRefStartDate1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnBI_PlanRefStartDateChanging(value)
				Me.SendPropertyChanging
				Me._BI_PlanRefStartDate = value
				Me.SendPropertyChanged("BI_PlanRefStartDate")
				Me.OnBI_PlanRefStartDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DistirictLimitation", DbType:="NVarChar(2500)")>  _
	Public Property DistirictLimitation() As String
		Get
			Return Me._DistirictLimitation
		End Get
		Set
			If (String.Equals(Me._DistirictLimitation, value) = false) Then
				Me.OnDistirictLimitationChanging(value)
				Me.SendPropertyChanging
				Me._DistirictLimitation = value
				Me.SendPropertyChanged("DistirictLimitation")
				Me.OnDistirictLimitationChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanMinMetraj", DbType:="Int")>  _
	Public Property PlanMinMetraj() As System.Nullable(Of Integer)
		Get
			Return Me._PlanMinMetraj
		End Get
		Set
			If (Me._PlanMinMetraj.Equals(value) = false) Then
				Me.OnPlanMinMetrajChanging(value)
				Me.SendPropertyChanging
				Me._PlanMinMetraj = value
				Me.SendPropertyChanged("PlanMinMetraj")
				Me.OnPlanMinMetrajChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanMinFloor", DbType:="Int")>  _
	Public Property PlanMinFloor() As System.Nullable(Of Integer)
		Get
			Return Me._PlanMinFloor
		End Get
		Set
			If (Me._PlanMinFloor.Equals(value) = false) Then
				Me.OnPlanMinFloorChanging(value)
				Me.SendPropertyChanging
				Me._PlanMinFloor = value
				Me.SendPropertyChanged("PlanMinFloor")
				Me.OnPlanMinFloorChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				Me.OnMemberCoreChanging(value)
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
				Me.OnMemberCoreChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberDate", DbType:="NChar(10)")>  _
	Public Property MemberDate() As String
		Get
			Return Me._MemberDate
		End Get
		Set
			If (String.Equals(Me._MemberDate, value) = false) Then
				Me.OnMemberDateChanging(value)
				Me.SendPropertyChanging
				Me._MemberDate = value
				Me.SendPropertyChanged("MemberDate")
				Me.OnMemberDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_PlanRefStartDate_PlanMemberCoreDeclareCandidateLog", Storage:="_BI_PlanRefStartDate1", ThisKey:="BI_PlanRefStartDate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_PlanRefStartDate1() As BI_PlanRefStartDate
		Get
			Return Me._BI_PlanRefStartDate1.Entity
		End Get
		Set
			Dim previousValue As BI_PlanRefStartDate = Me._BI_PlanRefStartDate1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_PlanRefStartDate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_PlanRefStartDate1.Entity = Nothing
					previousValue.PlanMemberCoreDeclareCandidateLogs.Remove(Me)
				End If
				Me._BI_PlanRefStartDate1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanMemberCoreDeclareCandidateLogs.Add(Me)
					Me._BI_PlanRefStartDate = value.ID
				Else
					Me._BI_PlanRefStartDate = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("BI_PlanRefStartDate1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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
