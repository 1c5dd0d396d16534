Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreLicenseHistory")>  _
Public Class MemberCoreLicenseHistory
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _Description As String
	
	Private _MemberCore As Decimal
	
	Private _IssuingDate As String
	
	Private _ConfirmDate As String
	
	Private _ExpireDate As String
	
	Private _BI_LicenseType As Nullable(Of Integer)
	
	Private _LicenseNO As String
	
	Private _TaskCountLicense As Nullable(Of Decimal)
	
	Private _BI_Province As Nullable(Of Integer)
	
	Private _BI_ProvinceActivity As Nullable(Of Integer)
	
	Private _PercentPercent As Nullable(Of Decimal)
	
	Private _Modifier As Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _EconemicNo As String
	
	Private _ExtraLicenseNO As String
	
	Private _ExtraIssuingDate As String
	
	Private _ExtraConfirmDate As String
	
	Private _ExtraExpireDate As String
	
	Private _MemberCoreLicenses As EntitySet(Of MemberCoreLicense)
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreLicenses = New EntitySet(Of MemberCoreLicense)(AddressOf Me.attach_MemberCoreLicenses, AddressOf Me.detach_MemberCoreLicenses)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(500)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property MemberCore() As Decimal
		Get
			Return Me._MemberCore
		End Get
		Set
			If ((Me._MemberCore = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IssuingDate", DbType:="NChar(10)")>  _
	Public Property IssuingDate() As String
		Get
			Return Me._IssuingDate
		End Get
		Set
			If (String.Equals(Me._IssuingDate, value) = false) Then
				Me.SendPropertyChanging
				Me._IssuingDate = value
				Me.SendPropertyChanged("IssuingDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDate", DbType:="NChar(10)")>  _
	Public Property ConfirmDate() As String
		Get
			Return Me._ConfirmDate
		End Get
		Set
			If (String.Equals(Me._ConfirmDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ConfirmDate = value
				Me.SendPropertyChanged("ConfirmDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpireDate", DbType:="NChar(10)")>  _
	Public Property ExpireDate() As String
		Get
			Return Me._ExpireDate
		End Get
		Set
			If (String.Equals(Me._ExpireDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ExpireDate = value
				Me.SendPropertyChanged("ExpireDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_LicenseType", DbType:="Int")>  _
	Public Property BI_LicenseType() As Nullable(Of Integer)
		Get
			Return Me._BI_LicenseType
		End Get
		Set
			If (Me._BI_LicenseType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_LicenseType = value
				Me.SendPropertyChanged("BI_LicenseType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LicenseNO", DbType:="NVarChar(250)")>  _
	Public Property LicenseNO() As String
		Get
			Return Me._LicenseNO
		End Get
		Set
			If (String.Equals(Me._LicenseNO, value) = false) Then
				Me.SendPropertyChanging
				Me._LicenseNO = value
				Me.SendPropertyChanged("LicenseNO")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaskCountLicense", DbType:="Decimal(18,2)")>  _
	Public Property TaskCountLicense() As Nullable(Of Decimal)
		Get
			Return Me._TaskCountLicense
		End Get
		Set
			If (Me._TaskCountLicense.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TaskCountLicense = value
				Me.SendPropertyChanged("TaskCountLicense")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_Province", DbType:="Int")>  _
	Public Property BI_Province() As Nullable(Of Integer)
		Get
			Return Me._BI_Province
		End Get
		Set
			If (Me._BI_Province.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_Province = value
				Me.SendPropertyChanged("BI_Province")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProvinceActivity", DbType:="Int")>  _
	Public Property BI_ProvinceActivity() As Nullable(Of Integer)
		Get
			Return Me._BI_ProvinceActivity
		End Get
		Set
			If (Me._BI_ProvinceActivity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_ProvinceActivity = value
				Me.SendPropertyChanged("BI_ProvinceActivity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentPercent", DbType:="Decimal(10,2)")>  _
	Public Property PercentPercent() As Nullable(Of Decimal)
		Get
			Return Me._PercentPercent
		End Get
		Set
			If (Me._PercentPercent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentPercent = value
				Me.SendPropertyChanged("PercentPercent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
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
	Public Property Creator() As Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EconemicNo", DbType:="NVarChar(250)")>  _
	Public Property EconemicNo() As String
		Get
			Return Me._EconemicNo
		End Get
		Set
			If (String.Equals(Me._EconemicNo, value) = false) Then
				Me.SendPropertyChanging
				Me._EconemicNo = value
				Me.SendPropertyChanged("EconemicNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraLicenseNO", DbType:="NVarChar(250)")>  _
	Public Property ExtraLicenseNO() As String
		Get
			Return Me._ExtraLicenseNO
		End Get
		Set
			If (String.Equals(Me._ExtraLicenseNO, value) = false) Then
				Me.SendPropertyChanging
				Me._ExtraLicenseNO = value
				Me.SendPropertyChanged("ExtraLicenseNO")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraIssuingDate", DbType:="NChar(10)")>  _
	Public Property ExtraIssuingDate() As String
		Get
			Return Me._ExtraIssuingDate
		End Get
		Set
			If (String.Equals(Me._ExtraIssuingDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ExtraIssuingDate = value
				Me.SendPropertyChanged("ExtraIssuingDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraConfirmDate", DbType:="NChar(10)")>  _
	Public Property ExtraConfirmDate() As String
		Get
			Return Me._ExtraConfirmDate
		End Get
		Set
			If (String.Equals(Me._ExtraConfirmDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ExtraConfirmDate = value
				Me.SendPropertyChanged("ExtraConfirmDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraExpireDate", DbType:="NChar(10)")>  _
	Public Property ExtraExpireDate() As String
		Get
			Return Me._ExtraExpireDate
		End Get
		Set
			If (String.Equals(Me._ExtraExpireDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ExtraExpireDate = value
				Me.SendPropertyChanged("ExtraExpireDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreLicenseHistory_MemberCoreLicense", Storage:="_MemberCoreLicenses", ThisKey:="ID", OtherKey:="MemberCoreLicenseHistory")>  _
	Public Property MemberCoreLicenses() As EntitySet(Of MemberCoreLicense)
		Get
			Return Me._MemberCoreLicenses
		End Get
		Set
			Me._MemberCoreLicenses.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreLicenses(ByVal entity As MemberCoreLicense)
		Me.SendPropertyChanging
		entity.MemberCoreLicenseHistory1 = Me
	End Sub
	
	Private Sub detach_MemberCoreLicenses(ByVal entity As MemberCoreLicense)
		Me.SendPropertyChanging
		entity.MemberCoreLicenseHistory1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SendMemberCoreInformation")>  _
Public Class SendMemberCoreInformation
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCore As Nullable(Of Decimal)
	
	Private _MemberCoreInfo As Nullable(Of Decimal)
	
	Private _NationalCode As String
	
	Private _MemberShipESNo As String
	
	Private _FullName As String
	
	Private _CreatedDate As String
	
	Private _Creator As Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Modifier As Nullable(Of Integer)
	
	Private _CreateTime As String
	
	Private _SchduleDateTime As String
	
	Private _SendMemberCoreInformationDocs As EntitySet(Of SendMemberCoreInformationDoc)
	
	Private _SendInformationSchdules As EntitySet(Of SendInformationSchdule)
	
	Private _MemberCoreInfo1 As EntityRef(Of MemberCoreInfo)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		Me._SendMemberCoreInformationDocs = New EntitySet(Of SendMemberCoreInformationDoc)(AddressOf Me.attach_SendMemberCoreInformationDocs, AddressOf Me.detach_SendMemberCoreInformationDocs)
		Me._SendInformationSchdules = New EntitySet(Of SendInformationSchdule)(AddressOf Me.attach_SendInformationSchdules, AddressOf Me.detach_SendInformationSchdules)
		Me._MemberCoreInfo1 = New EntityRef(Of MemberCoreInfo)()
		Me._MemberCore1 = New EntityRef(Of MemberCore)()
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreInfo", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreInfo() As Nullable(Of Decimal)
		Get
			Return Me._MemberCoreInfo
		End Get
		Set
			If (Me._MemberCoreInfo.Equals(value) = false) Then
				If Me._MemberCoreInfo1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreInfo = value
				Me.SendPropertyChanged("MemberCoreInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NationalCode", DbType:="NVarChar(250)")>  _
	Public Property NationalCode() As String
		Get
			Return Me._NationalCode
		End Get
		Set
			If (String.Equals(Me._NationalCode, value) = false) Then
				Me.SendPropertyChanging
				Me._NationalCode = value
				Me.SendPropertyChanged("NationalCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberShipESNo", DbType:="NVarChar(250)")>  _
	Public Property MemberShipESNo() As String
		Get
			Return Me._MemberShipESNo
		End Get
		Set
			If (String.Equals(Me._MemberShipESNo, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberShipESNo = value
				Me.SendPropertyChanged("MemberShipESNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FullName", DbType:="NVarChar(500)")>  _
	Public Property FullName() As String
		Get
			Return Me._FullName
		End Get
		Set
			If (String.Equals(Me._FullName, value) = false) Then
				Me.SendPropertyChanging
				Me._FullName = value
				Me.SendPropertyChanged("FullName")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="NVarChar(250)")>  _
	Public Property CreateTime() As String
		Get
			Return Me._CreateTime
		End Get
		Set
			If (String.Equals(Me._CreateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._CreateTime = value
				Me.SendPropertyChanged("CreateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SchduleDateTime", DbType:="NVarChar(2500)")>  _
	Public Property SchduleDateTime() As String
		Get
			Return Me._SchduleDateTime
		End Get
		Set
			If (String.Equals(Me._SchduleDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._SchduleDateTime = value
				Me.SendPropertyChanged("SchduleDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SendMemberCoreInformation_SendMemberCoreInformationDoc", Storage:="_SendMemberCoreInformationDocs", ThisKey:="ID", OtherKey:="SendMemberCoreInformation")>  _
	Public Property SendMemberCoreInformationDocs() As EntitySet(Of SendMemberCoreInformationDoc)
		Get
			Return Me._SendMemberCoreInformationDocs
		End Get
		Set
			Me._SendMemberCoreInformationDocs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SendMemberCoreInformation_SendInformationSchdule", Storage:="_SendInformationSchdules", ThisKey:="ID", OtherKey:="SendMemberCoreInformation")>  _
	Public Property SendInformationSchdules() As EntitySet(Of SendInformationSchdule)
		Get
			Return Me._SendInformationSchdules
		End Get
		Set
			Me._SendInformationSchdules.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreInfo_SendMemberCoreInformation", Storage:="_MemberCoreInfo1", ThisKey:="MemberCoreInfo", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreInfo1() As MemberCoreInfo
		Get
			Return Me._MemberCoreInfo1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreInfo = Me._MemberCoreInfo1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreInfo1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._MemberCoreInfo1.Entity = Nothing
					previousValue.SendMemberCoreInformations.Remove(Me)
				End If
				Me._MemberCoreInfo1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.SendMemberCoreInformations.Add(Me)
					Me._MemberCoreInfo = value.ID
				Else
					Me._MemberCoreInfo = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreInfo1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_SendMemberCoreInformation", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.SendMemberCoreInformations.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.SendMemberCoreInformations.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_SendMemberCoreInformationDocs(ByVal entity As SendMemberCoreInformationDoc)
		Me.SendPropertyChanging
		entity.SendMemberCoreInformation1 = Me
	End Sub
	
	Private Sub detach_SendMemberCoreInformationDocs(ByVal entity As SendMemberCoreInformationDoc)
		Me.SendPropertyChanging
		entity.SendMemberCoreInformation1 = Nothing
	End Sub
	
	Private Sub attach_SendInformationSchdules(ByVal entity As SendInformationSchdule)
		Me.SendPropertyChanging
		entity.SendMemberCoreInformation1 = Me
	End Sub
	
	Private Sub detach_SendInformationSchdules(ByVal entity As SendInformationSchdule)
		Me.SendPropertyChanging
		entity.SendMemberCoreInformation1 = Nothing
	End Sub
End Class
