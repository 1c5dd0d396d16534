Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.BaseFormParamTemplate")>  _
Partial Public Class BaseFormParamTemplate
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _BaseFormTemplate As System.Nullable(Of Decimal)
	
	Private _Description As String
	
	Private _MW_ParamType As System.Nullable(Of Short)
	
	Private _ParamOption As String
	
	Private _MW_ParamType1 As EntityRef(Of MW_ParamType)
	
	Private _BaseFormTemplate1 As EntityRef(Of BaseFormTemplate)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._MW_ParamType1 = CType(Nothing,EntityRef(Of MW_ParamType))
		Me._BaseFormTemplate1 = CType(Nothing,EntityRef(Of BaseFormTemplate))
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
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
	Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
		Get
			Return Me._BaseFormTemplate
		End Get
		Set
			If (Me._BaseFormTemplate.Equals(value) = false) Then
				If Me._BaseFormTemplate1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BaseFormTemplate = value
				Me.SendPropertyChanged("BaseFormTemplate")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ParamType", DbType:="SmallInt")>  _
	Public Property MW_ParamType() As System.Nullable(Of Short)
		Get
			Return Me._MW_ParamType
		End Get
		Set
			If (Me._MW_ParamType.Equals(value) = false) Then
				If Me._MW_ParamType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ParamType = value
				Me.SendPropertyChanged("MW_ParamType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamOption", DbType:="NVarChar(2500)")>  _
	Public Property ParamOption() As String
		Get
			Return Me._ParamOption
		End Get
		Set
			If (String.Equals(Me._ParamOption, value) = false) Then
				Me.SendPropertyChanging
				Me._ParamOption = value
				Me.SendPropertyChanged("ParamOption")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ParamType_BaseFormParamTemplate", Storage:="_MW_ParamType1", ThisKey:="MW_ParamType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ParamType1() As MW_ParamType
		Get
			Return Me._MW_ParamType1.Entity
		End Get
		Set
			Dim previousValue As MW_ParamType = Me._MW_ParamType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ParamType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ParamType1.Entity = Nothing
					previousValue.BaseFormParamTemplates.Remove(Me)
				End If
				Me._MW_ParamType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseFormParamTemplates.Add(Me)
					Me._MW_ParamType = value.ID
				Else
					Me._MW_ParamType = CType(Nothing, Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ParamType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_BaseFormParamTemplate", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BaseFormTemplate1() As BaseFormTemplate
		Get
			Return Me._BaseFormTemplate1.Entity
		End Get
		Set
			Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BaseFormTemplate1.Entity = Nothing
					previousValue.BaseFormParamTemplates.Remove(Me)
				End If
				Me._BaseFormTemplate1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseFormParamTemplates.Add(Me)
					Me._BaseFormTemplate = value.ID
				Else
					Me._BaseFormTemplate = CType(Nothing, Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("BaseFormTemplate1")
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BaseTemplatePrintParam")>  _
Partial Public Class BaseTemplatePrintParam
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _BI_ProjectReqType As System.Nullable(Of Integer)
	
	Private _Description As String
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _PrintParamValues As EntitySet(Of PrintParamValue)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._PrintParamValues = New EntitySet(Of PrintParamValue)(AddressOf Me.attach_PrintParamValues, AddressOf Me.detach_PrintParamValues)
		Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
		Me._BI_ProjectReqType1 = CType(Nothing,EntityRef(Of BI_ProjectReqType))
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
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
	Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ProjectReqType
		End Get
		Set
			If (Me._BI_ProjectReqType.Equals(value) = false) Then
				If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_ProjectReqType = value
				Me.SendPropertyChanged("BI_ProjectReqType")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseTemplatePrintParam_PrintParamValue", Storage:="_PrintParamValues", ThisKey:="ID", OtherKey:="BaseTemplatePrintParam")>  _
	Public Property PrintParamValues() As EntitySet(Of PrintParamValue)
		Get
			Return Me._PrintParamValues
		End Get
		Set
			Me._PrintParamValues.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BaseTemplatePrintParam", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.BaseTemplatePrintParams.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseTemplatePrintParams.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing, Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_BaseTemplatePrintParam", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.BaseTemplatePrintParams.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseTemplatePrintParams.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing, Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_BaseTemplatePrintParam", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ProjectReqType1() As BI_ProjectReqType
		Get
			Return Me._BI_ProjectReqType1.Entity
		End Get
		Set
			Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_ProjectReqType1.Entity = Nothing
					previousValue.BaseTemplatePrintParams.Remove(Me)
				End If
				Me._BI_ProjectReqType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseTemplatePrintParams.Add(Me)
					Me._BI_ProjectReqType = value.ID
				Else
					Me._BI_ProjectReqType = CType(Nothing, Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_ProjectReqType1")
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
	
	Private Sub attach_PrintParamValues(ByVal entity As PrintParamValue)
		Me.SendPropertyChanging
		entity.BaseTemplatePrintParam1 = Me
	End Sub
	
	Private Sub detach_PrintParamValues(ByVal entity As PrintParamValue)
		Me.SendPropertyChanging
		entity.BaseTemplatePrintParam1 = Nothing
	End Sub
End Class
