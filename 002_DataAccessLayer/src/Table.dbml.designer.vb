Option Strict On
Option Explicit On




<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ComplainantMemberCoreCollection")>  _
Partial Public Class ComplainantMemberCoreCollection
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _OwnerComplainant As Decimal
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _ESNo As String
	
	Private _CommentForMemberCore As String
	
	Private _MemberCoreProclamations As System.Data.Linq.EntitySet(Of MemberCoreProclamation)
	
	Private _OwnerComplainant1 As System.Data.Linq.EntityRef(Of OwnerComplainant)
	
	Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreProclamations = New System.Data.Linq.EntitySet(Of MemberCoreProclamation)(AddressOf Me.attach_MemberCoreProclamations, AddressOf Me.detach_MemberCoreProclamations)
		Me._OwnerComplainant1 = Nothing
		Me._MemberCore1 = Nothing
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerComplainant", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property OwnerComplainant() As Decimal
		Get
			Return Me._OwnerComplainant
		End Get
		Set
			If ((Me._OwnerComplainant = value)  _
						= false) Then
				If Me._OwnerComplainant1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._OwnerComplainant = value
				Me.SendPropertyChanged("OwnerComplainant")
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
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESNo", DbType:="NVarChar(250)")>  _
	Public Property ESNo() As String
		Get
			Return Me._ESNo
		End Get
		Set
			If (String.Equals(Me._ESNo, value) = false) Then
				Me.SendPropertyChanging
				Me._ESNo = value
				Me.SendPropertyChanged("ESNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CommentForMemberCore", DbType:="NVarChar(250)")>  _
	Public Property CommentForMemberCore() As String
		Get
			Return Me._CommentForMemberCore
		End Get
		Set
			If (String.Equals(Me._CommentForMemberCore, value) = false) Then
				Me.SendPropertyChanging
				Me._CommentForMemberCore = value
				Me.SendPropertyChanged("CommentForMemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ComplainantMemberCoreCollection_MemberCoreProclamation", Storage:="_MemberCoreProclamations", ThisKey:="ID", OtherKey:="ComplainantMemberCoreCollection")>  _
	Public Property MemberCoreProclamations() As System.Data.Linq.EntitySet(Of MemberCoreProclamation)
		Get
			Return Me._MemberCoreProclamations
		End Get
		Set
			Me._MemberCoreProclamations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerComplainant_ComplainantMemberCoreCollection", Storage:="_OwnerComplainant1", ThisKey:="OwnerComplainant", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerComplainant1() As OwnerComplainant
		Get
			Return Me._OwnerComplainant1.Entity
		End Get
		Set
			Dim previousValue As OwnerComplainant = Me._OwnerComplainant1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerComplainant1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._OwnerComplainant1.Entity = Nothing
					previousValue.ComplainantMemberCoreCollections.Remove(Me)
				End If
				Me._OwnerComplainant1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ComplainantMemberCoreCollections.Add(Me)
					Me._OwnerComplainant = value.ID
				Else
					Me._OwnerComplainant = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("OwnerComplainant1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_ComplainantMemberCoreCollection", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.ComplainantMemberCoreCollections.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ComplainantMemberCoreCollections.Add(Me)
					Me._MemberCore = CType(value.ID,Global.System.Nullable(Of Decimal))
				Else
					Me._MemberCore = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreProclamations(ByVal entity As MemberCoreProclamation)
		Me.SendPropertyChanging
		entity.ComplainantMemberCoreCollection1 = Me
	End Sub
	
	Private Sub detach_MemberCoreProclamations(ByVal entity As MemberCoreProclamation)
		Me.SendPropertyChanging
		entity.ComplainantMemberCoreCollection1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberProfileEvent")>  _
Partial Public Class MemberProfileEvent
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberProfile As System.Nullable(Of Decimal)
	
	Private _StartEngDateTime As System.Nullable(Of Date)
	
	Private _EndEngDateTime As System.Nullable(Of Date)
	
	Private _MW_ProfileStatuse As System.Nullable(Of Short)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _ParentID As System.Nullable(Of Decimal)
	
	Private _IP As String
	
	Private _MW_ProfileStatuse1 As System.Data.Linq.EntityRef(Of MW_ProfileStatuse)
	
	Private _MemberProfile1 As System.Data.Linq.EntityRef(Of MemberProfile)
	
	Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		Me._MW_ProfileStatuse1 = Nothing
		Me._MemberProfile1 = Nothing
		Me._MemberCore1 = Nothing
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberProfile", DbType:="Decimal(36,0)")>  _
	Public Property MemberProfile() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberProfile
		End Get
		Set
			If (Me._MemberProfile.Equals(value) = false) Then
				If Me._MemberProfile1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberProfile = value
				Me.SendPropertyChanged("MemberProfile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartEngDateTime", DbType:="DateTime")>  _
	Public Property StartEngDateTime() As System.Nullable(Of Date)
		Get
			Return Me._StartEngDateTime
		End Get
		Set
			If (Me._StartEngDateTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._StartEngDateTime = value
				Me.SendPropertyChanged("StartEngDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndEngDateTime", DbType:="DateTime")>  _
	Public Property EndEngDateTime() As System.Nullable(Of Date)
		Get
			Return Me._EndEngDateTime
		End Get
		Set
			If (Me._EndEngDateTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EndEngDateTime = value
				Me.SendPropertyChanged("EndEngDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProfileStatuse", DbType:="SmallInt")>  _
	Public Property MW_ProfileStatuse() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProfileStatuse
		End Get
		Set
			If (Me._MW_ProfileStatuse.Equals(value) = false) Then
				If Me._MW_ProfileStatuse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ProfileStatuse = value
				Me.SendPropertyChanged("MW_ProfileStatuse")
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
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
	Public Property ParentID() As System.Nullable(Of Decimal)
		Get
			Return Me._ParentID
		End Get
		Set
			If (Me._ParentID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParentID = value
				Me.SendPropertyChanged("ParentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IP", DbType:="NVarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProfileStatuse_MemberProfileEvent", Storage:="_MW_ProfileStatuse1", ThisKey:="MW_ProfileStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProfileStatuse1() As MW_ProfileStatuse
		Get
			Return Me._MW_ProfileStatuse1.Entity
		End Get
		Set
			Dim previousValue As MW_ProfileStatuse = Me._MW_ProfileStatuse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProfileStatuse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ProfileStatuse1.Entity = Nothing
					previousValue.MemberProfileEvents.Remove(Me)
				End If
				Me._MW_ProfileStatuse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberProfileEvents.Add(Me)
					Me._MW_ProfileStatuse = CType(value.ID,Global.System.Nullable(Of Short))
				Else
					Me._MW_ProfileStatuse = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProfileStatuse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberProfileEvent", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberProfile1() As MemberProfile
		Get
			Return Me._MemberProfile1.Entity
		End Get
		Set
			Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberProfile1.Entity = Nothing
					previousValue.MemberProfileEvents.Remove(Me)
				End If
				Me._MemberProfile1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberProfileEvents.Add(Me)
					Me._MemberProfile = CType(value.ID,Global.System.Nullable(Of Decimal))
				Else
					Me._MemberProfile = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberProfile1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberProfileEvent", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberProfileEvents.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberProfileEvents.Add(Me)
					Me._MemberCore = CType(value.ID,Global.System.Nullable(Of Decimal))
				Else
					Me._MemberCore = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ParamP")>  _
Partial Public Class MW_ParamP
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreLicenses As System.Data.Linq.EntitySet(Of MemberCoreLicense)
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreLicenses = New System.Data.Linq.EntitySet(Of MemberCoreLicense)(AddressOf Me.attach_MemberCoreLicenses, AddressOf Me.detach_MemberCoreLicenses)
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ParamP_MemberCoreLicense", Storage:="_MemberCoreLicenses", ThisKey:="ID", OtherKey:="MW_ParamP")>  _
	Public Property MemberCoreLicenses() As System.Data.Linq.EntitySet(Of MemberCoreLicense)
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
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreLicenses(ByVal entity As MemberCoreLicense)
		Me.SendPropertyChanging
		entity.MW_ParamP1 = Me
	End Sub
	
	Private Sub detach_MemberCoreLicenses(ByVal entity As MemberCoreLicense)
		Me.SendPropertyChanging
		entity.MW_ParamP1 = Nothing
	End Sub
End Class
