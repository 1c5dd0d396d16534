Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_BaseGroupProjectType")>  _
Partial Public Class MW_BaseGroupProjectType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _OrderNumber As System.Nullable(Of Integer)
	
	Private _BI_ArchiveFileTypes As EntitySet(Of BI_ArchiveFileType)
	
	Private _BI_GroupProjectTypes As EntitySet(Of BI_GroupProjectType)
	
	Private _BI_DisjunctionTarrifs As EntitySet(Of BI_DisjunctionTarrif)
	
	Private _TemplateOfficeRequestFiles As EntitySet(Of TemplateOfficeRequestFile)
	
	Private _SettingScores As EntitySet(Of SettingScore)
	
	Private _BI_RefSliceTimeSettings As EntitySet(Of BI_RefSliceTimeSetting)
	
	Private _MultiServiceRules As EntitySet(Of MultiServiceRule)
	
	Private _BI_MemberCoreToPays As EntitySet(Of BI_MemberCoreToPay)
	
	Private _ParamQExpireTimes As EntitySet(Of ParamQExpireTime)
	
	Private _CandidateSettingCityDurations As EntitySet(Of CandidateSettingCityDuration)
	
	Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)
	
	Public Sub New()
		MyBase.New
		Me._BI_ArchiveFileTypes = New EntitySet(Of BI_ArchiveFileType)(AddressOf Me.attach_BI_ArchiveFileTypes, AddressOf Me.detach_BI_ArchiveFileTypes)
		Me._BI_GroupProjectTypes = New EntitySet(Of BI_GroupProjectType)(AddressOf Me.attach_BI_GroupProjectTypes, AddressOf Me.detach_BI_GroupProjectTypes)
		Me._BI_DisjunctionTarrifs = New EntitySet(Of BI_DisjunctionTarrif)(AddressOf Me.attach_BI_DisjunctionTarrifs, AddressOf Me.detach_BI_DisjunctionTarrifs)
		Me._TemplateOfficeRequestFiles = New EntitySet(Of TemplateOfficeRequestFile)(AddressOf Me.attach_TemplateOfficeRequestFiles, AddressOf Me.detach_TemplateOfficeRequestFiles)
		Me._SettingScores = New EntitySet(Of SettingScore)(AddressOf Me.attach_SettingScores, AddressOf Me.detach_SettingScores)
		Me._BI_RefSliceTimeSettings = New EntitySet(Of BI_RefSliceTimeSetting)(AddressOf Me.attach_BI_RefSliceTimeSettings, AddressOf Me.detach_BI_RefSliceTimeSettings)
		Me._MultiServiceRules = New EntitySet(Of MultiServiceRule)(AddressOf Me.attach_MultiServiceRules, AddressOf Me.detach_MultiServiceRules)
		Me._BI_MemberCoreToPays = New EntitySet(Of BI_MemberCoreToPay)(AddressOf Me.attach_BI_MemberCoreToPays, AddressOf Me.detach_BI_MemberCoreToPays)
		Me._ParamQExpireTimes = New EntitySet(Of ParamQExpireTime)(AddressOf Me.attach_ParamQExpireTimes, AddressOf Me.detach_ParamQExpireTimes)
		Me._CandidateSettingCityDurations = New EntitySet(Of CandidateSettingCityDuration)(AddressOf Me.attach_CandidateSettingCityDurations, AddressOf Me.detach_CandidateSettingCityDurations)
		Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			If (Me._ID <> value) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrderNumber", DbType:="Int")>  _
	Public Property OrderNumber() As System.Nullable(Of Integer)
		Get
			Return Me._OrderNumber
		End Get
		Set
			If (Me._OrderNumber.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OrderNumber = value
				Me.SendPropertyChanged("OrderNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_BI_ArchiveFileType", Storage:="_BI_ArchiveFileTypes", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property BI_ArchiveFileTypes() As EntitySet(Of BI_ArchiveFileType)
		Get
			Return Me._BI_ArchiveFileTypes
		End Get
		Set
			Me._BI_ArchiveFileTypes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_BI_GroupProjectType", Storage:="_BI_GroupProjectTypes", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property BI_GroupProjectTypes() As EntitySet(Of BI_GroupProjectType)
		Get
			Return Me._BI_GroupProjectTypes
		End Get
		Set
			Me._BI_GroupProjectTypes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_BI_DisjunctionTarrif", Storage:="_BI_DisjunctionTarrifs", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property BI_DisjunctionTarrifs() As EntitySet(Of BI_DisjunctionTarrif)
		Get
			Return Me._BI_DisjunctionTarrifs
		End Get
		Set
			Me._BI_DisjunctionTarrifs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_TemplateOfficeRequestFile", Storage:="_TemplateOfficeRequestFiles", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property TemplateOfficeRequestFiles() As EntitySet(Of TemplateOfficeRequestFile)
		Get
			Return Me._TemplateOfficeRequestFiles
		End Get
		Set
			Me._TemplateOfficeRequestFiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_SettingScore", Storage:="_SettingScores", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property SettingScores() As EntitySet(Of SettingScore)
		Get
			Return Me._SettingScores
		End Get
		Set
			Me._SettingScores.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_BI_RefSliceTimeSetting", Storage:="_BI_RefSliceTimeSettings", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property BI_RefSliceTimeSettings() As EntitySet(Of BI_RefSliceTimeSetting)
		Get
			Return Me._BI_RefSliceTimeSettings
		End Get
		Set
			Me._BI_RefSliceTimeSettings.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_MultiServiceRule", Storage:="_MultiServiceRules", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property MultiServiceRules() As EntitySet(Of MultiServiceRule)
		Get
			Return Me._MultiServiceRules
		End Get
		Set
			Me._MultiServiceRules.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_BI_MemberCoreToPay", Storage:="_BI_MemberCoreToPays", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property BI_MemberCoreToPays() As EntitySet(Of BI_MemberCoreToPay)
		Get
			Return Me._BI_MemberCoreToPays
		End Get
		Set
			Me._BI_MemberCoreToPays.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_ParamQExpireTime", Storage:="_ParamQExpireTimes", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property ParamQExpireTimes() As EntitySet(Of ParamQExpireTime)
		Get
			Return Me._ParamQExpireTimes
		End Get
		Set
			Me._ParamQExpireTimes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_CandidateSettingCityDuration", Storage:="_CandidateSettingCityDurations", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectType")>  _
	Public Property CandidateSettingCityDurations() As EntitySet(Of CandidateSettingCityDuration)
		Get
			Return Me._CandidateSettingCityDurations
		End Get
		Set
			Me._CandidateSettingCityDurations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="MW_BaseGroupProjectTypeForPay")>  _
	Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
		Get
			Return Me._MemberCoreActivityRequests
		End Get
		Set
			Me._MemberCoreActivityRequests.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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
	
	Private Sub attach_BI_ArchiveFileTypes(ByVal entity As BI_ArchiveFileType)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BI_ArchiveFileTypes(ByVal entity As BI_ArchiveFileType)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_BI_GroupProjectTypes(ByVal entity As BI_GroupProjectType)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BI_GroupProjectTypes(ByVal entity As BI_GroupProjectType)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_BI_DisjunctionTarrifs(ByVal entity As BI_DisjunctionTarrif)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BI_DisjunctionTarrifs(ByVal entity As BI_DisjunctionTarrif)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_SettingScores(ByVal entity As SettingScore)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_SettingScores(ByVal entity As SettingScore)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_BI_RefSliceTimeSettings(ByVal entity As BI_RefSliceTimeSetting)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BI_RefSliceTimeSettings(ByVal entity As BI_RefSliceTimeSetting)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_MultiServiceRules(ByVal entity As MultiServiceRule)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_MultiServiceRules(ByVal entity As MultiServiceRule)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_BI_MemberCoreToPays(ByVal entity As BI_MemberCoreToPay)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_BI_MemberCoreToPays(ByVal entity As BI_MemberCoreToPay)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_ParamQExpireTimes(ByVal entity As ParamQExpireTime)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_ParamQExpireTimes(ByVal entity As ParamQExpireTime)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_CandidateSettingCityDurations(ByVal entity As CandidateSettingCityDuration)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = Me
	End Sub
	
	Private Sub detach_CandidateSettingCityDurations(ByVal entity As CandidateSettingCityDuration)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType1 = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
	
	Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.MW_BaseGroupProjectType = CType(Nothing,MW_BaseGroupProjectType)
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_Brio")>  _
Partial Public Class MW_Brio
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			If (Me._ID <> value) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Brio_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="MW_Brio")>  _
	Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
		Get
			Return Me._MemberCoreInfos
		End Get
		Set
			Me._MemberCoreInfos.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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
	
	Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.MW_Brio1 = Me
	End Sub
	
	Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.MW_Brio1 = CType(Nothing,MW_Brio)
	End Sub
End Class
