Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_ActivityTariffDate")>  _
Public Class BI_ActivityTariffDate
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _PercentOfValue As System.Nullable(Of Integer)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_TariffGroupProjectType As System.Nullable(Of Short)
	
	Private _BI_TariffGroupProjects As EntitySet(Of BI_TariffGroupProject)
	
	Private _MW_TariffGroupProjectType1 As EntityRef(Of MW_TariffGroupProjectType)
	
	Public Sub New()
		MyBase.New
		Me._BI_TariffGroupProjects = New EntitySet(Of BI_TariffGroupProject)(AddressOf Me.attach_BI_TariffGroupProjects, AddressOf Me.detach_BI_TariffGroupProjects)
		Me._MW_TariffGroupProjectType1 = CType(Nothing,EntityRef(Of MW_TariffGroupProjectType))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NChar(10)")>  _
	Public Property Description As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentOfValue", DbType:="Int")>  _
	Public Property PercentOfValue As System.Nullable(Of Integer)
		Get
			Return Me._PercentOfValue
		End Get
		Set
			If (Me._PercentOfValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentOfValue = value
				Me.SendPropertyChanged("PercentOfValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier As System.Nullable(Of Integer)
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
	Public Property Creator As System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TariffGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_TariffGroupProjectType As System.Nullable(Of Short)
		Get
			Return Me._MW_TariffGroupProjectType
		End Get
		Set
			If (Me._MW_TariffGroupProjectType.Equals(value) = false) Then
				If Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_TariffGroupProjectType = value
				Me.SendPropertyChanged("MW_TariffGroupProjectType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ActivityTariffDate_BI_TariffGroupProject", Storage:="_BI_TariffGroupProjects", ThisKey:="ID", OtherKey:="BI_ActivityTariffDate")>  _
	Public Property BI_TariffGroupProjects As EntitySet(Of BI_TariffGroupProject)
		Get
			Return Me._BI_TariffGroupProjects
		End Get
		Set
			Me._BI_TariffGroupProjects.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BI_ActivityTariffDate", Storage:="_MW_TariffGroupProjectType1", ThisKey:="MW_TariffGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TariffGroupProjectType1 As MW_TariffGroupProjectType
		Get
			Return Me._MW_TariffGroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As MW_TariffGroupProjectType = Me._MW_TariffGroupProjectType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_TariffGroupProjectType1.Entity = Nothing
					previousValue.BI_ActivityTariffDates.Remove(Me)
				End If
				Me._MW_TariffGroupProjectType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_ActivityTariffDates.Add(Me)
					Me._MW_TariffGroupProjectType = value.ID
				Else
					Me._MW_TariffGroupProjectType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_TariffGroupProjectType1")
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
		Me.SendPropertyChanging
		entity.BI_ActivityTariffDate1 = Me
	End Sub
	
	Private Sub detach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
		Me.SendPropertyChanging
		entity.BI_ActivityTariffDate1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_TariffGroupProjectType")>  _
Public Class MW_TariffGroupProjectType
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _PayCode As String
	
	Private _TerminalNumber As String
	
	Private _UserName As String
	
	Private _PassWord As String
	
	Private _AccCode As String
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _BI_TaxTariffGroupProjects As EntitySet(Of BI_TaxTariffGroupProject)
	
	Private _BI_TariffGroupMembers As EntitySet(Of BI_TariffGroupMember)
	
	Private _BI_TariffGroupProjects As EntitySet(Of BI_TariffGroupProject)
	
	Private _BI_ActivityTariffDates As EntitySet(Of BI_ActivityTariffDate)
	
	Private _ESISanadSettings As EntitySet(Of ESISanadSetting)
	
	Private _MW_ACCKindShenases As EntitySet(Of MW_ACCKindShenase)
	
	Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)
	
	Private _BaseFormTemplateSettings As EntitySet(Of BaseFormTemplateSetting)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Public Sub New()
		MyBase.New
		Me._BI_TaxTariffGroupProjects = New EntitySet(Of BI_TaxTariffGroupProject)(AddressOf Me.attach_BI_TaxTariffGroupProjects, AddressOf Me.detach_BI_TaxTariffGroupProjects)
		Me._BI_TariffGroupMembers = New EntitySet(Of BI_TariffGroupMember)(AddressOf Me.attach_BI_TariffGroupMembers, AddressOf Me.detach_BI_TariffGroupMembers)
		Me._BI_TariffGroupProjects = New EntitySet(Of BI_TariffGroupProject)(AddressOf Me.attach_BI_TariffGroupProjects, AddressOf Me.detach_BI_TariffGroupProjects)
		Me._BI_ActivityTariffDates = New EntitySet(Of BI_ActivityTariffDate)(AddressOf Me.attach_BI_ActivityTariffDates, AddressOf Me.detach_BI_ActivityTariffDates)
		Me._ESISanadSettings = New EntitySet(Of ESISanadSetting)(AddressOf Me.attach_ESISanadSettings, AddressOf Me.detach_ESISanadSettings)
		Me._MW_ACCKindShenases = New EntitySet(Of MW_ACCKindShenase)(AddressOf Me.attach_MW_ACCKindShenases, AddressOf Me.detach_MW_ACCKindShenases)
		Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
		Me._BaseFormTemplateSettings = New EntitySet(Of BaseFormTemplateSetting)(AddressOf Me.attach_BaseFormTemplateSettings, AddressOf Me.detach_BaseFormTemplateSettings)
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID As Short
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
	Public Property Description As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayCode", DbType:="NVarChar(250)")>  _
	Public Property PayCode As String
		Get
			Return Me._PayCode
		End Get
		Set
			If (String.Equals(Me._PayCode, value) = false) Then
				Me.SendPropertyChanging
				Me._PayCode = value
				Me.SendPropertyChanged("PayCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TerminalNumber", DbType:="NVarChar(500)")>  _
	Public Property TerminalNumber As String
		Get
			Return Me._TerminalNumber
		End Get
		Set
			If (String.Equals(Me._TerminalNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._TerminalNumber = value
				Me.SendPropertyChanged("TerminalNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserName", DbType:="NVarChar(500)")>  _
	Public Property UserName As String
		Get
			Return Me._UserName
		End Get
		Set
			If (String.Equals(Me._UserName, value) = false) Then
				Me.SendPropertyChanging
				Me._UserName = value
				Me.SendPropertyChanged("UserName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PassWord", DbType:="NVarChar(500)")>  _
	Public Property PassWord As String
		Get
			Return Me._PassWord
		End Get
		Set
			If (String.Equals(Me._PassWord, value) = false) Then
				Me.SendPropertyChanging
				Me._PassWord = value
				Me.SendPropertyChanged("PassWord")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AccCode", DbType:="NVarChar(250)")>  _
	Public Property AccCode As String
		Get
			Return Me._AccCode
		End Get
		Set
			If (String.Equals(Me._AccCode, value) = false) Then
				Me.SendPropertyChanging
				Me._AccCode = value
				Me.SendPropertyChanged("AccCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BI_TaxTariffGroupProject", Storage:="_BI_TaxTariffGroupProjects", ThisKey:="ID", OtherKey:="MW_TariffGroupProjectType")>  _
	Public Property BI_TaxTariffGroupProjects As EntitySet(Of BI_TaxTariffGroupProject)
		Get
			Return Me._BI_TaxTariffGroupProjects
		End Get
		Set
			Me._BI_TaxTariffGroupProjects.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BI_TariffGroupMember", Storage:="_BI_TariffGroupMembers", ThisKey:="ID", OtherKey:="MW_TariffGroupProjectType")>  _
	Public Property BI_TariffGroupMembers As EntitySet(Of BI_TariffGroupMember)
		Get
			Return Me._BI_TariffGroupMembers
		End Get
		Set
			Me._BI_TariffGroupMembers.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BI_TariffGroupProject", Storage:="_BI_TariffGroupProjects", ThisKey:="ID", OtherKey:="MW_TariffGroupProjectType")>  _
	Public Property BI_TariffGroupProjects As EntitySet(Of BI_TariffGroupProject)
		Get
			Return Me._BI_TariffGroupProjects
		End Get
		Set
			Me._BI_TariffGroupProjects.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BI_ActivityTariffDate", Storage:="_BI_ActivityTariffDates", ThisKey:="ID", OtherKey:="MW_TariffGroupProjectType")>  _
	Public Property BI_ActivityTariffDates As EntitySet(Of BI_ActivityTariffDate)
		Get
			Return Me._BI_ActivityTariffDates
		End Get
		Set
			Me._BI_ActivityTariffDates.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_ESISanadSetting", Storage:="_ESISanadSettings", ThisKey:="ID", OtherKey:="MW_TariffGroupProjectType")>  _
	Public Property ESISanadSettings As EntitySet(Of ESISanadSetting)
		Get
			Return Me._ESISanadSettings
		End Get
		Set
			Me._ESISanadSettings.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_MW_ACCKindShenase", Storage:="_MW_ACCKindShenases", ThisKey:="ID", OtherKey:="MW_TariffGroupProjectType")>  _
	Public Property MW_ACCKindShenases As EntitySet(Of MW_ACCKindShenase)
		Get
			Return Me._MW_ACCKindShenases
		End Get
		Set
			Me._MW_ACCKindShenases.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="MW_TariffGroupProjectType")>  _
	Public Property MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)
		Get
			Return Me._MemberCoreActivitySanads
		End Get
		Set
			Me._MemberCoreActivitySanads.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BaseFormTemplateSetting", Storage:="_BaseFormTemplateSettings", ThisKey:="ID", OtherKey:="MW_TariffGroupProjectType")>  _
	Public Property BaseFormTemplateSettings As EntitySet(Of BaseFormTemplateSetting)
		Get
			Return Me._BaseFormTemplateSettings
		End Get
		Set
			Me._BaseFormTemplateSettings.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MW_TariffGroupProjectType", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1 As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.MW_TariffGroupProjectTypes.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MW_TariffGroupProjectTypes.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_BI_TaxTariffGroupProjects(ByVal entity As BI_TaxTariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BI_TaxTariffGroupProjects(ByVal entity As BI_TaxTariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_BI_TariffGroupMembers(ByVal entity As BI_TariffGroupMember)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BI_TariffGroupMembers(ByVal entity As BI_TariffGroupMember)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_BI_ActivityTariffDates(ByVal entity As BI_ActivityTariffDate)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BI_ActivityTariffDates(ByVal entity As BI_ActivityTariffDate)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_ESISanadSettings(ByVal entity As ESISanadSetting)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_ESISanadSettings(ByVal entity As ESISanadSetting)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_MW_ACCKindShenases(ByVal entity As MW_ACCKindShenase)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_MW_ACCKindShenases(ByVal entity As MW_ACCKindShenase)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_BaseFormTemplateSettings(ByVal entity As BaseFormTemplateSetting)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BaseFormTemplateSettings(ByVal entity As BaseFormTemplateSetting)
		Me.SendPropertyChanging
		entity.MW_TariffGroupProjectType1 = Nothing
	End Sub
End Class
