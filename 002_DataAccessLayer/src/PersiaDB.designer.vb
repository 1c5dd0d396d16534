Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports SelnoFenEnum


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasLightingTypeCollection")>  _
Public Class GasLightingTypeCollection
	Inherits Object
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _GasRequestCore As System.Nullable(Of Decimal)
	
	Private _BI_GasLightingType As System.Nullable(Of Integer)
	
	Private _GasLightingTypeCount As System.Nullable(Of Integer)
	
	Private _GasLightingTypeConsum As System.Nullable(Of Double)
	
	Private _GasLightingTypeComment As String
	
	Private _GasLightingTypeCap As System.Nullable(Of Double)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_GasLightingType1 As EntityRef(Of BI_GasLightingType)
	
	Private _GasRequestCore1 As EntityRef(Of GasRequestCore)
	
	Public Sub New()
		MyBase.New
		Me._BI_GasLightingType1 = CType(Nothing,EntityRef(Of BI_GasLightingType))
		Me._GasRequestCore1 = CType(Nothing,EntityRef(Of GasRequestCore))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestCore", DbType:="Decimal(36,0)")>  _
	Public Property GasRequestCore() As System.Nullable(Of Decimal)
		Get
			Return Me._GasRequestCore
		End Get
		Set
			If (Me._GasRequestCore.Equals(value) = false) Then
				If Me._GasRequestCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._GasRequestCore = value
				Me.SendPropertyChanged("GasRequestCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasLightingType", DbType:="Int")>  _
	Public Property BI_GasLightingType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_GasLightingType
		End Get
		Set
			If (Me._BI_GasLightingType.Equals(value) = false) Then
				If Me._BI_GasLightingType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_GasLightingType = value
				Me.SendPropertyChanged("BI_GasLightingType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasLightingTypeCount", DbType:="Int")>  _
	Public Property GasLightingTypeCount() As System.Nullable(Of Integer)
		Get
			Return Me._GasLightingTypeCount
		End Get
		Set
			If (Me._GasLightingTypeCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GasLightingTypeCount = value
				Me.SendPropertyChanged("GasLightingTypeCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasLightingTypeConsum", DbType:="Float")>  _
	Public Property GasLightingTypeConsum() As System.Nullable(Of Double)
		Get
			Return Me._GasLightingTypeConsum
		End Get
		Set
			If (Me._GasLightingTypeConsum.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GasLightingTypeConsum = value
				Me.SendPropertyChanged("GasLightingTypeConsum")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasLightingTypeComment", DbType:="NVarChar(2500)")>  _
	Public Property GasLightingTypeComment() As String
		Get
			Return Me._GasLightingTypeComment
		End Get
		Set
			If (String.Equals(Me._GasLightingTypeComment, value) = false) Then
				Me.SendPropertyChanging
				Me._GasLightingTypeComment = value
				Me.SendPropertyChanged("GasLightingTypeComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasLightingTypeCap", DbType:="Float")>  _
	Public Property GasLightingTypeCap() As System.Nullable(Of Double)
		Get
			Return Me._GasLightingTypeCap
		End Get
		Set
			If (Me._GasLightingTypeCap.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GasLightingTypeCap = value
				Me.SendPropertyChanged("GasLightingTypeCap")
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
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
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
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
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
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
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
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasLightingType_GasLightingTypeCollection", Storage:="_BI_GasLightingType1", ThisKey:="BI_GasLightingType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GasLightingType1() As BI_GasLightingType
		Get
			Return Me._BI_GasLightingType1.Entity
		End Get
		Set
			Dim previousValue As BI_GasLightingType = Me._BI_GasLightingType1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._BI_GasLightingType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
					= false) Then
					Me._BI_GasLightingType1.Entity = Nothing
					previousValue.GasLightingTypeCollections.Remove(Me)
				End If
				Me._BI_GasLightingType1.Entity = value
				If ((value Is Nothing) _
					= false) Then
					value.GasLightingTypeCollections.Add(Me)
					Me._BI_GasLightingType = value.ID
				Else
					Me._BI_GasLightingType = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_GasLightingType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasLightingTypeCollection", Storage:="_GasRequestCore1", ThisKey:="GasRequestCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasRequestCore1() As GasRequestCore
		Get
			Return Me._GasRequestCore1.Entity
		End Get
		Set
			Dim previousValue As GasRequestCore = Me._GasRequestCore1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._GasRequestCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
					= false) Then
					Me._GasRequestCore1.Entity = Nothing
					previousValue.GasLightingTypeCollections.Remove(Me)
				End If
				Me._GasRequestCore1.Entity = value
				If ((value Is Nothing) _
					= false) Then
					value.GasLightingTypeCollections.Add(Me)
					Me._GasRequestCore = value.ID
				Else
					Me._GasRequestCore = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("GasRequestCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ESILog")>  _
Public Class ESILog
	Inherits Object
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MW_ESILogType As System.Nullable(Of Short)
	
	Private _LogDateTime As String
	
	Private _UserInfo As String
	
	Private _SysComment As String
	
	Private _FromInfo As String
	
	Private _ToInfo As String
	
	Private _EngTableName As String
	
	Private _FrsTableName As String
	
	Private _BaseValue As String
	
	Private _IP As String
	
	Private _RefNO As String
	
	Private _MW_ESILogType1 As EntityRef(Of MW_ESILogType)
	
	Public Sub New()
		MyBase.New
		Me._MW_ESILogType1 = CType(Nothing,EntityRef(Of MW_ESILogType))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ESILogType", DbType:="SmallInt")>  _
	Public Property MW_ESILogType() As System.Nullable(Of Short)
		Get
			Return Me._MW_ESILogType
		End Get
		Set
			If (Me._MW_ESILogType.Equals(value) = false) Then
				If Me._MW_ESILogType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ESILogType = value
				Me.SendPropertyChanged("MW_ESILogType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LogDateTime", DbType:="NVarChar(250)")>  _
	Public Property LogDateTime() As String
		Get
			Return Me._LogDateTime
		End Get
		Set
			If (String.Equals(Me._LogDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._LogDateTime = value
				Me.SendPropertyChanged("LogDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserInfo", DbType:="NVarChar(50)")>  _
	Public Property UserInfo() As String
		Get
			Return Me._UserInfo
		End Get
		Set
			If (String.Equals(Me._UserInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._UserInfo = value
				Me.SendPropertyChanged("UserInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SysComment", DbType:="NVarChar(2500)")>  _
	Public Property SysComment() As String
		Get
			Return Me._SysComment
		End Get
		Set
			If (String.Equals(Me._SysComment, value) = false) Then
				Me.SendPropertyChanging
				Me._SysComment = value
				Me.SendPropertyChanged("SysComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromInfo", DbType:="NVarChar(4000)")>  _
	Public Property FromInfo() As String
		Get
			Return Me._FromInfo
		End Get
		Set
			If (String.Equals(Me._FromInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._FromInfo = value
				Me.SendPropertyChanged("FromInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ToInfo", DbType:="NVarChar(4000)")>  _
	Public Property ToInfo() As String
		Get
			Return Me._ToInfo
		End Get
		Set
			If (String.Equals(Me._ToInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._ToInfo = value
				Me.SendPropertyChanged("ToInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngTableName", DbType:="NVarChar(250)")>  _
	Public Property EngTableName() As String
		Get
			Return Me._EngTableName
		End Get
		Set
			If (String.Equals(Me._EngTableName, value) = false) Then
				Me.SendPropertyChanging
				Me._EngTableName = value
				Me.SendPropertyChanged("EngTableName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FrsTableName", DbType:="NVarChar(250)")>  _
	Public Property FrsTableName() As String
		Get
			Return Me._FrsTableName
		End Get
		Set
			If (String.Equals(Me._FrsTableName, value) = false) Then
				Me.SendPropertyChanging
				Me._FrsTableName = value
				Me.SendPropertyChanged("FrsTableName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseValue", DbType:="NVarChar(550)")>  _
	Public Property BaseValue() As String
		Get
			Return Me._BaseValue
		End Get
		Set
			If (String.Equals(Me._BaseValue, value) = false) Then
				Me.SendPropertyChanging
				Me._BaseValue = value
				Me.SendPropertyChanged("BaseValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IP", DbType:="NVarChar(250)")>  _
	Public Property IP() As String
		Get
			Return Me._IP
		End Get
		Set
			If (String.Equals(Me._IP, value) = false) Then
				Me.SendPropertyChanging
				Me._IP = value
				Me.SendPropertyChanged("IP")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNO", DbType:="NVarChar(250)")>  _
	Public Property RefNO() As String
		Get
			Return Me._RefNO
		End Get
		Set
			If (String.Equals(Me._RefNO, value) = false) Then
				Me.SendPropertyChanging
				Me._RefNO = value
				Me.SendPropertyChanged("RefNO")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESILogType_ESILog", Storage:="_MW_ESILogType1", ThisKey:="MW_ESILogType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ESILogType1() As MW_ESILogType
		Get
			Return Me._MW_ESILogType1.Entity
		End Get
		Set
			Dim previousValue As MW_ESILogType = Me._MW_ESILogType1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._MW_ESILogType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
					= false) Then
					Me._MW_ESILogType1.Entity = Nothing
					previousValue.ESILogs.Remove(Me)
				End If
				Me._MW_ESILogType1.Entity = value
				If ((value Is Nothing) _
					= false) Then
					value.ESILogs.Add(Me)
					Me._MW_ESILogType = value.ID
				Else
					Me._MW_ESILogType = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ESILogType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
