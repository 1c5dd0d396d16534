Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Table(Name:="dbo.MW_ACCKindShenase")>  _
Public Class MW_ACCKindShenase
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MW_TariffGroupProjectType As System.Nullable(Of Short)
	
	Private _Accbankdaramads As EntitySet(Of Accbankdaramad)
	
	Private _MW_TariffGroupProjectType1 As EntityRef(Of MW_TariffGroupProjectType)
	
   #Region "Extensibility Method Definitions"
   Partial Private Sub OnLoaded()
   End Sub
   Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
   End Sub
   Partial Private Sub OnCreated()
   End Sub
   Partial Private Sub OnIDChanging(value As Short)
   End Sub
   Partial Private Sub OnIDChanged()
   End Sub
   Partial Private Sub OnDescriptionChanging(value As String)
   End Sub
   Partial Private Sub OnDescriptionChanged()
   End Sub
   Partial Private Sub OnMW_TariffGroupProjectTypeChanging(value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_TariffGroupProjectTypeChanged()
   End Sub
   #End Region
	
	Public Sub New()
		MyBase.New
		Me._Accbankdaramads = New EntitySet(Of Accbankdaramad)(AddressOf Me.attach_Accbankdaramads, AddressOf Me.detach_Accbankdaramads)
		Me._MW_TariffGroupProjectType1 = CType(Nothing,EntityRef(Of MW_TariffGroupProjectType))
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			If (Me._ID <> value) Then
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(2500)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TariffGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_TariffGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_TariffGroupProjectType
		End Get
		Set
			If (Me._MW_TariffGroupProjectType.Equals(value) = false) Then
				If Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_TariffGroupProjectTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_TariffGroupProjectType = value
				Me.SendPropertyChanged("MW_TariffGroupProjectType")
				Me.OnMW_TariffGroupProjectTypeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ACCKindShenase_Accbankdaramad", Storage:="_Accbankdaramads", ThisKey:="ID", OtherKey:="MW_ACCKindShenase")>  _
	Public Property Accbankdaramads() As EntitySet(Of Accbankdaramad)
		Get
			Return Me._Accbankdaramads
		End Get
		Set
			Me._Accbankdaramads.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_MW_ACCKindShenase", Storage:="_MW_TariffGroupProjectType1", ThisKey:="MW_TariffGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TariffGroupProjectType1() As MW_TariffGroupProjectType
		Get
			Return Me._MW_TariffGroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As MW_TariffGroupProjectType = Me._MW_TariffGroupProjectType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_TariffGroupProjectType1.Entity = Nothing
					previousValue.MW_ACCKindShenases.Remove(Me)
				End If
				Me._MW_TariffGroupProjectType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MW_ACCKindShenases.Add(Me)
					Me._MW_TariffGroupProjectType = value.ID
				Else
					Me._MW_TariffGroupProjectType = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_TariffGroupProjectType1")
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Accbankdaramads(ByVal entity As Accbankdaramad)
		Me.SendPropertyChanging
		entity.MW_ACCKindShenase1 = Me
	End Sub
	
	Private Sub detach_Accbankdaramads(ByVal entity As Accbankdaramad)
		Me.SendPropertyChanging
		entity.MW_ACCKindShenase1 = Nothing
	End Sub
End Class

<Table(Name:="dbo.BI_MemberCoreActivitySplitType")>  _
Public Class BI_MemberCoreActivitySplitType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _Splitcount As System.Nullable(Of Short)
	
	Private _UserComment As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)
	
   #Region "Extensibility Method Definitions"
   Partial Private Sub OnLoaded()
   End Sub
   Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
   End Sub
   Partial Private Sub OnCreated()
   End Sub
   Partial Private Sub OnIDChanging(value As Integer)
   End Sub
   Partial Private Sub OnIDChanged()
   End Sub
   Partial Private Sub OnDescriptionChanging(value As String)
   End Sub
   Partial Private Sub OnDescriptionChanged()
   End Sub
   Partial Private Sub OnSplitcountChanging(value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnSplitcountChanged()
   End Sub
   Partial Private Sub OnUserCommentChanging(value As String)
   End Sub
   Partial Private Sub OnUserCommentChanged()
   End Sub
   Partial Private Sub OnModifierChanging(value As System.Nullable(Of Integer))
   End Sub
   Partial Private Sub OnModifierChanged()
   End Sub
   Partial Private Sub OnModifiedDateChanging(value As String)
   End Sub
   Partial Private Sub OnModifiedDateChanged()
   End Sub
   Partial Private Sub OnCreatorChanging(value As System.Nullable(Of Integer))
   End Sub
   Partial Private Sub OnCreatorChanged()
   End Sub
   Partial Private Sub OnCreatedDateChanging(value As String)
   End Sub
   Partial Private Sub OnCreatedDateChanged()
   End Sub
   #End Region
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(2500)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Splitcount", DbType:="SmallInt")>  _
	Public Property Splitcount() As System.Nullable(Of Short)
		Get
			Return Me._Splitcount
		End Get
		Set
			If (Me._Splitcount.Equals(value) = false) Then
				Me.OnSplitcountChanging(value)
				Me.SendPropertyChanging
				Me._Splitcount = value
				Me.SendPropertyChanged("Splitcount")
				Me.OnSplitcountChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
			If (String.Equals(Me._UserComment, value) = false) Then
				Me.OnUserCommentChanging(value)
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
				Me.OnUserCommentChanged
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCoreActivitySplitType_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="BI_MemberCoreActivitySplitType")>  _
	Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
		Get
			Return Me._MemberCoreActivitySanads
		End Get
		Set
			Me._MemberCoreActivitySanads.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.BI_MemberCoreActivitySplitType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.BI_MemberCoreActivitySplitType1 = Nothing
	End Sub
End Class

<Table(Name:="dbo.MemberCoreActivitySanadSplit")>  _
Public Class MemberCoreActivitySanadSplit
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCoreActivitySanad As System.Nullable(Of Decimal)
	
	Private _SplitNo As System.Nullable(Of Short)
	
	Private _SplitSanadValue As System.Nullable(Of Long)
	
	Private _SplitDatePay As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _SplitPayNo As String
	
	Private _SplitDateConfirmFishOwner As String
	
	Private _SplitUserConfirm As String
	
	Private _MemberCoreActivitySanad1 As EntityRef(Of MemberCoreActivitySanad)
	
   #Region "Extensibility Method Definitions"
   Partial Private Sub OnLoaded()
   End Sub
   Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
   End Sub
   Partial Private Sub OnCreated()
   End Sub
   Partial Private Sub OnIDChanging(value As Decimal)
   End Sub
   Partial Private Sub OnIDChanged()
   End Sub
   Partial Private Sub OnMemberCoreActivitySanadChanging(value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnMemberCoreActivitySanadChanged()
   End Sub
   Partial Private Sub OnSplitNoChanging(value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnSplitNoChanged()
   End Sub
   Partial Private Sub OnSplitSanadValueChanging(value As System.Nullable(Of Long))
   End Sub
   Partial Private Sub OnSplitSanadValueChanged()
   End Sub
   Partial Private Sub OnSplitDatePayChanging(value As String)
   End Sub
   Partial Private Sub OnSplitDatePayChanged()
   End Sub
   Partial Private Sub OnModifierChanging(value As System.Nullable(Of Integer))
   End Sub
   Partial Private Sub OnModifierChanged()
   End Sub
   Partial Private Sub OnModifiedDateChanging(value As String)
   End Sub
   Partial Private Sub OnModifiedDateChanged()
   End Sub
   Partial Private Sub OnCreatorChanging(value As System.Nullable(Of Integer))
   End Sub
   Partial Private Sub OnCreatorChanged()
   End Sub
   Partial Private Sub OnCreatedDateChanging(value As String)
   End Sub
   Partial Private Sub OnCreatedDateChanged()
   End Sub
   Partial Private Sub OnSplitPayNoChanging(value As String)
   End Sub
   Partial Private Sub OnSplitPayNoChanged()
   End Sub
   Partial Private Sub OnSplitDateConfirmFishOwnerChanging(value As String)
   End Sub
   Partial Private Sub OnSplitDateConfirmFishOwnerChanged()
   End Sub
   Partial Private Sub OnSplitUserConfirmChanging(value As String)
   End Sub
   Partial Private Sub OnSplitUserConfirmChanged()
   End Sub
   #End Region
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreActivitySanad1 = CType(Nothing,EntityRef(Of MemberCoreActivitySanad))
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreActivitySanad() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreActivitySanad
		End Get
		Set
			If (Me._MemberCoreActivitySanad.Equals(value) = false) Then
				If Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMemberCoreActivitySanadChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreActivitySanad = value
				Me.SendPropertyChanged("MemberCoreActivitySanad")
				Me.OnMemberCoreActivitySanadChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SplitNo", DbType:="SmallInt")>  _
	Public Property SplitNo() As System.Nullable(Of Short)
		Get
			Return Me._SplitNo
		End Get
		Set
			If (Me._SplitNo.Equals(value) = false) Then
				Me.OnSplitNoChanging(value)
				Me.SendPropertyChanging
				Me._SplitNo = value
				Me.SendPropertyChanged("SplitNo")
				Me.OnSplitNoChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SplitSanadValue", DbType:="BigInt")>  _
	Public Property SplitSanadValue() As System.Nullable(Of Long)
		Get
			Return Me._SplitSanadValue
		End Get
		Set
			If (Me._SplitSanadValue.Equals(value) = false) Then
				Me.OnSplitSanadValueChanging(value)
				Me.SendPropertyChanging
				Me._SplitSanadValue = value
				Me.SendPropertyChanged("SplitSanadValue")
				Me.OnSplitSanadValueChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SplitDatePay", DbType:="NVarChar(250)")>  _
	Public Property SplitDatePay() As String
		Get
			Return Me._SplitDatePay
		End Get
		Set
			If (String.Equals(Me._SplitDatePay, value) = false) Then
				Me.OnSplitDatePayChanging(value)
				Me.SendPropertyChanging
				Me._SplitDatePay = value
				Me.SendPropertyChanged("SplitDatePay")
				Me.OnSplitDatePayChanged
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SplitPayNo", DbType:="NVarChar(250)")>  _
	Public Property SplitPayNo() As String
		Get
			Return Me._SplitPayNo
		End Get
		Set
			If (String.Equals(Me._SplitPayNo, value) = false) Then
				Me.OnSplitPayNoChanging(value)
				Me.SendPropertyChanging
				Me._SplitPayNo = value
				Me.SendPropertyChanged("SplitPayNo")
				Me.OnSplitPayNoChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SplitDateConfirmFishOwner", DbType:="NVarChar(250)")>  _
	Public Property SplitDateConfirmFishOwner() As String
		Get
			Return Me._SplitDateConfirmFishOwner
		End Get
		Set
			If (String.Equals(Me._SplitDateConfirmFishOwner, value) = false) Then
				Me.OnSplitDateConfirmFishOwnerChanging(value)
				Me.SendPropertyChanging
				Me._SplitDateConfirmFishOwner = value
				Me.SendPropertyChanged("SplitDateConfirmFishOwner")
				Me.OnSplitDateConfirmFishOwnerChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SplitUserConfirm", DbType:="NVarChar(250)")>  _
	Public Property SplitUserConfirm() As String
		Get
			Return Me._SplitUserConfirm
		End Get
		Set
			If (String.Equals(Me._SplitUserConfirm, value) = false) Then
				Me.OnSplitUserConfirmChanging(value)
				Me.SendPropertyChanging
				Me._SplitUserConfirm = value
				Me.SendPropertyChanged("SplitUserConfirm")
				Me.OnSplitUserConfirmChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_MemberCoreActivitySanadSplit", Storage:="_MemberCoreActivitySanad1", ThisKey:="MemberCoreActivitySanad", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property MemberCoreActivitySanad1() As MemberCoreActivitySanad
		Get
			Return Me._MemberCoreActivitySanad1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreActivitySanad = Me._MemberCoreActivitySanad1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreActivitySanad1.Entity = Nothing
					previousValue.MemberCoreActivitySanadSplits.Remove(Me)
				End If
				Me._MemberCoreActivitySanad1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivitySanadSplits.Add(Me)
					Me._MemberCoreActivitySanad = value.ID
				Else
					Me._MemberCoreActivitySanad = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreActivitySanad1")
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
