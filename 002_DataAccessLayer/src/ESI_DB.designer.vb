Option Strict On
Option Explicit On



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerMemberDeclare")>  _
Public Class OwnerMemberDeclare
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCore As Global.System.Nullable(Of Decimal)
	
	Private _OwnerProject As Global.System.Nullable(Of Decimal)
	
	Private _Mobile As String
	
	Private _DeclareDate As String
	
	Private _DeclareTime As String
	
	Private _CreatedDate As String
	
	Private _Modifier As Global.System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Global.System.Nullable(Of Integer)
	
	Private _OwnerProjectTemplate As Global.System.Nullable(Of Decimal)
	
	Private _OwnerConfirmDateTime As String
	
	Private _MemberConfirmDateTime As String
	
	Private _CancelDateTime As String
	
	Private _OwnerDeleteDateTime As String
	
	Private _MemberDeleteDateTime As String
	
	Private _CancelDeleteDateTime As String
	
	Private _ActivityID As Global.System.Nullable(Of Decimal)
	
	Private _OwnerProjectTemplate1 As Global.System.Data.Linq.EntityRef(Of OwnerProjectTemplate)
	
	Private _OwnerProject1 As Global.System.Data.Linq.EntityRef(Of OwnerProject)
	
	Private _MemberCore1 As Global.System.Data.Linq.EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		Me._OwnerProjectTemplate1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of OwnerProjectTemplate))
		Me._OwnerProject1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of OwnerProject))
		Me._MemberCore1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of MemberCore))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerProject", DbType:="Decimal(36,0)")>  _
	Public Property OwnerProject As Global.System.Nullable(Of Decimal)
		Get
			Return Me._OwnerProject
		End Get
		Set
			If (Me._OwnerProject.Equals(value) = false) Then
				If Me._OwnerProject1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._OwnerProject = value
				Me.SendPropertyChanged("OwnerProject")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mobile", DbType:="NVarChar(50)")>  _
	Public Property Mobile As String
		Get
			Return Me._Mobile
		End Get
		Set
			If (String.Equals(Me._Mobile, value) = false) Then
				Me.SendPropertyChanging
				Me._Mobile = value
				Me.SendPropertyChanged("Mobile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeclareDate", DbType:="NVarChar(50)")>  _
	Public Property DeclareDate As String
		Get
			Return Me._DeclareDate
		End Get
		Set
			If (String.Equals(Me._DeclareDate, value) = false) Then
				Me.SendPropertyChanging
				Me._DeclareDate = value
				Me.SendPropertyChanged("DeclareDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeclareTime", DbType:="NVarChar(50)")>  _
	Public Property DeclareTime As String
		Get
			Return Me._DeclareTime
		End Get
		Set
			If (String.Equals(Me._DeclareTime, value) = false) Then
				Me.SendPropertyChanging
				Me._DeclareTime = value
				Me.SendPropertyChanged("DeclareTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier As Global.System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator As Global.System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerProjectTemplate", DbType:="Decimal(36,0)")>  _
	Public Property OwnerProjectTemplate As Global.System.Nullable(Of Decimal)
		Get
			Return Me._OwnerProjectTemplate
		End Get
		Set
			If (Me._OwnerProjectTemplate.Equals(value) = false) Then
				If Me._OwnerProjectTemplate1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._OwnerProjectTemplate = value
				Me.SendPropertyChanged("OwnerProjectTemplate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerConfirmDateTime", DbType:="NVarChar(50)")>  _
	Public Property OwnerConfirmDateTime As String
		Get
			Return Me._OwnerConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._OwnerConfirmDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._OwnerConfirmDateTime = value
				Me.SendPropertyChanged("OwnerConfirmDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberConfirmDateTime", DbType:="NVarChar(50)")>  _
	Public Property MemberConfirmDateTime As String
		Get
			Return Me._MemberConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._MemberConfirmDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberConfirmDateTime = value
				Me.SendPropertyChanged("MemberConfirmDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CancelDateTime", DbType:="NVarChar(250)")>  _
	Public Property CancelDateTime As String
		Get
			Return Me._CancelDateTime
		End Get
		Set
			If (String.Equals(Me._CancelDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._CancelDateTime = value
				Me.SendPropertyChanged("CancelDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerDeleteDateTime", DbType:="NVarChar(250)")>  _
	Public Property OwnerDeleteDateTime As String
		Get
			Return Me._OwnerDeleteDateTime
		End Get
		Set
			If (String.Equals(Me._OwnerDeleteDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._OwnerDeleteDateTime = value
				Me.SendPropertyChanged("OwnerDeleteDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberDeleteDateTime", DbType:="NVarChar(250)")>  _
	Public Property MemberDeleteDateTime As String
		Get
			Return Me._MemberDeleteDateTime
		End Get
		Set
			If (String.Equals(Me._MemberDeleteDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberDeleteDateTime = value
				Me.SendPropertyChanged("MemberDeleteDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CancelDeleteDateTime", DbType:="NVarChar(250)")>  _
	Public Property CancelDeleteDateTime As String
		Get
			Return Me._CancelDeleteDateTime
		End Get
		Set
			If (String.Equals(Me._CancelDeleteDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._CancelDeleteDateTime = value
				Me.SendPropertyChanged("CancelDeleteDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActivityID", DbType:="Decimal(36,0)")>  _
	Public Property ActivityID As Global.System.Nullable(Of Decimal)
		Get
			Return Me._ActivityID
		End Get
		Set
			If (Me._ActivityID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ActivityID = value
				Me.SendPropertyChanged("ActivityID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerProjectTemplate_OwnerMemberDeclare", Storage:="_OwnerProjectTemplate1", ThisKey:="OwnerProjectTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerProjectTemplate1 As OwnerProjectTemplate
		Get
			Return Me._OwnerProjectTemplate1.Entity
		End Get
		Set
			Dim previousValue As OwnerProjectTemplate = Me._OwnerProjectTemplate1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerProjectTemplate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._OwnerProjectTemplate1.Entity = Nothing
					previousValue.OwnerMemberDeclares.Remove(Me)
				End If
				Me._OwnerProjectTemplate1.Entity = value
				If (Not (value) Is Nothing) Then
					value.OwnerMemberDeclares.Add(Me)
					Me._OwnerProjectTemplate = value.ID
				Else
					Me._OwnerProjectTemplate = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("OwnerProjectTemplate1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerProject_OwnerMemberDeclare", Storage:="_OwnerProject1", ThisKey:="OwnerProject", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerProject1 As OwnerProject
		Get
			Return Me._OwnerProject1.Entity
		End Get
		Set
			Dim previousValue As OwnerProject = Me._OwnerProject1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerProject1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._OwnerProject1.Entity = Nothing
					previousValue.OwnerMemberDeclares.Remove(Me)
				End If
				Me._OwnerProject1.Entity = value
				If (Not (value) Is Nothing) Then
					value.OwnerMemberDeclares.Add(Me)
					Me._OwnerProject = value.ID
				Else
					Me._OwnerProject = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("OwnerProject1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_OwnerMemberDeclare", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1 As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.OwnerMemberDeclares.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.OwnerMemberDeclares.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ESIGasLimitionPackageCoff")>  _
Public Class ESIGasLimitionPackageCoff
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _FromDate As String
	
	Private _EndDate As String
	
	Private _BI_City As Global.System.Nullable(Of Integer)
	
	Private _CoffTask As Global.System.Nullable(Of Double)
	
	Private _CoffCap As Global.System.Nullable(Of Double)
	
	Private _Modifier As Global.System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Global.System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_GasPipeType As Global.System.Nullable(Of Short)
	
	Private _MW_MemberDegree As Global.System.Nullable(Of Short)
	
	Private _BI_City1 As Global.System.Data.Linq.EntityRef(Of BI_City)
	
	Private _BI_GasPipeType1 As Global.System.Data.Linq.EntityRef(Of BI_GasPipeType)
	
	Public Sub New()
		MyBase.New
		Me._BI_City1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of BI_City))
		Me._BI_GasPipeType1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of BI_GasPipeType))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NChar(10)")>  _
	Public Property FromDate As String
		Get
			Return Me._FromDate
		End Get
		Set
			If (String.Equals(Me._FromDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FromDate = value
				Me.SendPropertyChanged("FromDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NChar(10)")>  _
	Public Property EndDate As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City As Global.System.Nullable(Of Integer)
		Get
			Return Me._BI_City
		End Get
		Set
			If (Me._BI_City.Equals(value) = false) Then
				If Me._BI_City1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoffTask", DbType:="Float")>  _
	Public Property CoffTask As Global.System.Nullable(Of Double)
		Get
			Return Me._CoffTask
		End Get
		Set
			If (Me._CoffTask.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CoffTask = value
				Me.SendPropertyChanged("CoffTask")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoffCap", DbType:="Float")>  _
	Public Property CoffCap As Global.System.Nullable(Of Double)
		Get
			Return Me._CoffCap
		End Get
		Set
			If (Me._CoffCap.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CoffCap = value
				Me.SendPropertyChanged("CoffCap")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier As Global.System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator As Global.System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasPipeType", DbType:="SmallInt")>  _
	Public Property BI_GasPipeType As Global.System.Nullable(Of Short)
		Get
			Return Me._BI_GasPipeType
		End Get
		Set
			If (Me._BI_GasPipeType.Equals(value) = false) Then
				If Me._BI_GasPipeType1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_GasPipeType = value
				Me.SendPropertyChanged("BI_GasPipeType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			If (Me._MW_MemberDegree.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_ESIGasLimitionPackageCoff", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1 As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_City1.Entity = Nothing
					previousValue.ESIGasLimitionPackageCoffs.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ESIGasLimitionPackageCoffs.Add(Me)
					Me._BI_City = value.ID
				Else
					Me._BI_City = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasPipeType_ESIGasLimitionPackageCoff", Storage:="_BI_GasPipeType1", ThisKey:="BI_GasPipeType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GasPipeType1 As BI_GasPipeType
		Get
			Return Me._BI_GasPipeType1.Entity
		End Get
		Set
			Dim previousValue As BI_GasPipeType = Me._BI_GasPipeType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_GasPipeType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_GasPipeType1.Entity = Nothing
					previousValue.ESIGasLimitionPackageCoffs.Remove(Me)
				End If
				Me._BI_GasPipeType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ESIGasLimitionPackageCoffs.Add(Me)
					Me._BI_GasPipeType = value.ID
				Else
					Me._BI_GasPipeType = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("BI_GasPipeType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
