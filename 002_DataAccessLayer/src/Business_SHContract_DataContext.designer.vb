Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasMemberCoreActivityRequestTotalListToPay")>  _
Partial Public Class GasMemberCoreActivityRequestTotalListToPay
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _ConfirmDateTime As String
	
	Private _UserConfirmDateTime As String
	
	Private _MemberCoreValueToPay As System.Nullable(Of Long)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _GasModulePaymentInfo As System.Nullable(Of Long)
	
	Private _MemberCoreActivitySanad As System.Nullable(Of Decimal)
	
	Private _GasModulePaymentInfo1 As EntityRef(Of GasModulePaymentInfo)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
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
	Partial Private Sub OnConfirmDateTimeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnConfirmDateTimeChanged()
	End Sub
	Partial Private Sub OnUserConfirmDateTimeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnUserConfirmDateTimeChanged()
	End Sub
	Partial Private Sub OnMemberCoreValueToPayChanging(ByVal value As System.Nullable(Of Long))
	End Sub
	Partial Private Sub OnMemberCoreValueToPayChanged()
	End Sub
	Partial Private Sub OnMemberCoreChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnMemberCoreChanged()
	End Sub
	Partial Private Sub OnGasModulePaymentInfoChanging(ByVal value As System.Nullable(Of Long))
	End Sub
	Partial Private Sub OnGasModulePaymentInfoChanged()
	End Sub
	Partial Private Sub OnMemberCoreActivitySanadChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnMemberCoreActivitySanadChanged()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._GasModulePaymentInfo1 = CType(Nothing,EntityRef(Of GasModulePaymentInfo))
		Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
		Me.OnCreated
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDateTime", DbType:="NVarChar(250)")>  _
	Public Property ConfirmDateTime() As String
		Get
			Return Me._ConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._ConfirmDateTime, value) = false) Then
				Me.OnConfirmDateTimeChanging(value)
				Me.SendPropertyChanging
				Me._ConfirmDateTime = value
				Me.SendPropertyChanged("ConfirmDateTime")
				Me.OnConfirmDateTimeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmDateTime", DbType:="NVarChar(250)")>  _
	Public Property UserConfirmDateTime() As String
		Get
			Return Me._UserConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._UserConfirmDateTime, value) = false) Then
				Me.OnUserConfirmDateTimeChanging(value)
				Me.SendPropertyChanging
				Me._UserConfirmDateTime = value
				Me.SendPropertyChanged("UserConfirmDateTime")
				Me.OnUserConfirmDateTimeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreValueToPay", DbType:="BigInt")>  _
	Public Property MemberCoreValueToPay() As System.Nullable(Of Long)
		Get
			Return Me._MemberCoreValueToPay
		End Get
		Set
			If (Me._MemberCoreValueToPay.Equals(value) = false) Then
				Me.OnMemberCoreValueToPayChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreValueToPay = value
				Me.SendPropertyChanged("MemberCoreValueToPay")
				Me.OnMemberCoreValueToPayChanged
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
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMemberCoreChanging(value)
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
				Me.OnMemberCoreChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasModulePaymentInfo", DbType:="BigInt")>  _
	Public Property GasModulePaymentInfo() As System.Nullable(Of Long)
		Get
			Return Me._GasModulePaymentInfo
		End Get
		Set
			If (Me._GasModulePaymentInfo.Equals(value) = false) Then
				If Me._GasModulePaymentInfo1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnGasModulePaymentInfoChanging(value)
				Me.SendPropertyChanging
				Me._GasModulePaymentInfo = value
				Me.SendPropertyChanged("GasModulePaymentInfo")
				Me.OnGasModulePaymentInfoChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreActivitySanad() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreActivitySanad
		End Get
		Set
			If (Me._MemberCoreActivitySanad.Equals(value) = false) Then
				Me.OnMemberCoreActivitySanadChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreActivitySanad = value
				Me.SendPropertyChanged("MemberCoreActivitySanad")
				Me.OnMemberCoreActivitySanadChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModulePaymentInfo_GasMemberCoreActivityRequestTotalListToPay", Storage:="_GasModulePaymentInfo1", ThisKey:="GasModulePaymentInfo", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasModulePaymentInfo1() As GasModulePaymentInfo
		Get
			Return Me._GasModulePaymentInfo1.Entity
		End Get
		Set
			Dim previousValue As GasModulePaymentInfo = Me._GasModulePaymentInfo1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasModulePaymentInfo1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._GasModulePaymentInfo1.Entity = Nothing
					previousValue.GasMemberCoreActivityRequestTotalListToPays.Remove(Me)
				End If
				Me._GasModulePaymentInfo1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasMemberCoreActivityRequestTotalListToPays.Add(Me)
					Me._GasModulePaymentInfo = value.ID
				Else
					Me._GasModulePaymentInfo = CType(Nothing, System.Nullable(Of Long))
				End If
				Me.SendPropertyChanged("GasModulePaymentInfo1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasMemberCoreActivityRequestTotalListToPay", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.GasMemberCoreActivityRequestTotalListToPays.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasMemberCoreActivityRequestTotalListToPays.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProjectNIDCoffInfo")>  _
Partial Public Class ProjectNIDCoffInfo
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _ProjectNIDCoffCountInfo As System.Nullable(Of Short)
	
	Private _LetterNOCoffInfo As String
	
	Private _ProjectNIDMetrajCoffInfo As System.Nullable(Of Integer)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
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
	Partial Private Sub OnProjectNIDChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnProjectNIDChanged()
	End Sub
	Partial Private Sub OnProjectNIDCoffCountInfoChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnProjectNIDCoffCountInfoChanged()
	End Sub
	Partial Private Sub OnLetterNOCoffInfoChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnLetterNOCoffInfoChanged()
	End Sub
	Partial Private Sub OnProjectNIDMetrajCoffInfoChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnProjectNIDMetrajCoffInfoChanged()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._ProjectNID1 = CType(Nothing,EntityRef(Of ProjectNID))
		Me.OnCreated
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			If (Me._ProjectNID.Equals(value) = false) Then
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnProjectNIDChanging(value)
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
				Me.OnProjectNIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCoffCountInfo", DbType:="SmallInt")>  _
	Public Property ProjectNIDCoffCountInfo() As System.Nullable(Of Short)
		Get
			Return Me._ProjectNIDCoffCountInfo
		End Get
		Set
			If (Me._ProjectNIDCoffCountInfo.Equals(value) = false) Then
				Me.OnProjectNIDCoffCountInfoChanging(value)
				Me.SendPropertyChanging
				Me._ProjectNIDCoffCountInfo = value
				Me.SendPropertyChanged("ProjectNIDCoffCountInfo")
				Me.OnProjectNIDCoffCountInfoChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNOCoffInfo", DbType:="NVarChar(250)")>  _
	Public Property LetterNOCoffInfo() As String
		Get
			Return Me._LetterNOCoffInfo
		End Get
		Set
			If (String.Equals(Me._LetterNOCoffInfo, value) = false) Then
				Me.OnLetterNOCoffInfoChanging(value)
				Me.SendPropertyChanging
				Me._LetterNOCoffInfo = value
				Me.SendPropertyChanged("LetterNOCoffInfo")
				Me.OnLetterNOCoffInfoChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDMetrajCoffInfo", DbType:="Int")>  _
	Public Property ProjectNIDMetrajCoffInfo() As System.Nullable(Of Integer)
		Get
			Return Me._ProjectNIDMetrajCoffInfo
		End Get
		Set
			If (Me._ProjectNIDMetrajCoffInfo.Equals(value) = false) Then
				Me.OnProjectNIDMetrajCoffInfoChanging(value)
				Me.SendPropertyChanging
				Me._ProjectNIDMetrajCoffInfo = value
				Me.SendPropertyChanged("ProjectNIDMetrajCoffInfo")
				Me.OnProjectNIDMetrajCoffInfoChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_ProjectNIDCoffInfo", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.ProjectNIDCoffInfos.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ProjectNIDCoffInfos.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = CType(Nothing, System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNID1")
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_IsFromCompany")>  _
Partial Public Class MW_IsFromCompany
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _RuleTemplateTasks As EntitySet(Of RuleTemplateTask)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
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
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._RuleTemplateTasks = New EntitySet(Of RuleTemplateTask)(AddressOf Me.attach_RuleTemplateTasks, AddressOf Me.detach_RuleTemplateTasks)
		Me.OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_IsFromCompany_RuleTemplateTask", Storage:="_RuleTemplateTasks", ThisKey:="ID", OtherKey:="MW_IsFromCompany")>  _
	Public Property RuleTemplateTasks() As EntitySet(Of RuleTemplateTask)
		Get
			Return Me._RuleTemplateTasks
		End Get
		Set
			Me._RuleTemplateTasks.Assign(value)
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_RuleTemplateTasks(ByVal entity As RuleTemplateTask)
		Me.SendPropertyChanging
		entity.MW_IsFromCompany1 = Me
	End Sub
	
	Private Sub detach_RuleTemplateTasks(ByVal entity As RuleTemplateTask)
		Me.SendPropertyChanging
		entity.MW_IsFromCompany1 = Nothing
	End Sub
End Class
