Option Strict On
Option Explicit On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_SessionCourtResultType")>  _
Partial Public Class MW_SessionCourtResultType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreSessionCourts As System.Data.Linq.EntitySet(Of MemberCoreSessionCourt)
	
	Private _MemberCoreSessionCourtHistories As System.Data.Linq.EntitySet(Of MemberCoreSessionCourtHistory)
	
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
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreSessionCourts = New System.Data.Linq.EntitySet(Of MemberCoreSessionCourt)(AddressOf Me.attach_MemberCoreSessionCourts, AddressOf Me.detach_MemberCoreSessionCourts)
		Me._MemberCoreSessionCourtHistories = New System.Data.Linq.EntitySet(Of MemberCoreSessionCourtHistory)(AddressOf Me.attach_MemberCoreSessionCourtHistories, AddressOf Me.detach_MemberCoreSessionCourtHistories)
		OnCreated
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SessionCourtResultType_MemberCoreSessionCourt", Storage:="_MemberCoreSessionCourts", ThisKey:="ID", OtherKey:="MW_SessionCourtResultType")>  _
	Public Property MemberCoreSessionCourts() As System.Data.Linq.EntitySet(Of MemberCoreSessionCourt)
		Get
			Return Me._MemberCoreSessionCourts
		End Get
		Set
			Me._MemberCoreSessionCourts.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SessionCourtResultType_MemberCoreSessionCourtHistory", Storage:="_MemberCoreSessionCourtHistories", ThisKey:="ID", OtherKey:="MW_SessionCourtResultType")>  _
	Public Property MemberCoreSessionCourtHistories() As System.Data.Linq.EntitySet(Of MemberCoreSessionCourtHistory)
		Get
			Return Me._MemberCoreSessionCourtHistories
		End Get
		Set
			Me._MemberCoreSessionCourtHistories.Assign(value)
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
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
		Me.SendPropertyChanging
		entity.MW_SessionCourtResultType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
		Me.SendPropertyChanging
		entity.MW_SessionCourtResultType1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
		Me.SendPropertyChanging
		entity.MW_SessionCourtResultType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
		Me.SendPropertyChanging
		entity.MW_SessionCourtResultType1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ProclamationAcception")>  _
Partial Public Class MW_ProclamationAcception
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreProclamations As System.Data.Linq.EntitySet(Of MemberCoreProclamation)
	
	Private _MemberCoreProclamations1 As System.Data.Linq.EntitySet(Of MemberCoreProclamation)
	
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
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreProclamations = New System.Data.Linq.EntitySet(Of MemberCoreProclamation)(AddressOf Me.attach_MemberCoreProclamations, AddressOf Me.detach_MemberCoreProclamations)
		Me._MemberCoreProclamations1 = New System.Data.Linq.EntitySet(Of MemberCoreProclamation)(AddressOf Me.attach_MemberCoreProclamations1, AddressOf Me.detach_MemberCoreProclamations1)
		OnCreated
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProclamationAcception_MemberCoreProclamation", Storage:="_MemberCoreProclamations", ThisKey:="ID", OtherKey:="MW_ProclamationAcceptionOwner")>  _
	Public Property MemberCoreProclamations() As System.Data.Linq.EntitySet(Of MemberCoreProclamation)
		Get
			Return Me._MemberCoreProclamations
		End Get
		Set
			Me._MemberCoreProclamations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProclamationAcception_MemberCoreProclamation1", Storage:="_MemberCoreProclamations1", ThisKey:="ID", OtherKey:="MW_ProclamationAcceptionMemberCore")>  _
	Public Property MemberCoreProclamations1() As System.Data.Linq.EntitySet(Of MemberCoreProclamation)
		Get
			Return Me._MemberCoreProclamations1
		End Get
		Set
			Me._MemberCoreProclamations1.Assign(value)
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
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreProclamations(ByVal entity As MemberCoreProclamation)
		Me.SendPropertyChanging
		entity.MW_ProclamationAcception = Me
	End Sub
	
	Private Sub detach_MemberCoreProclamations(ByVal entity As MemberCoreProclamation)
		Me.SendPropertyChanging
		entity.MW_ProclamationAcception = Nothing
	End Sub
	
	Private Sub attach_MemberCoreProclamations1(ByVal entity As MemberCoreProclamation)
		Me.SendPropertyChanging
		entity.MW_ProclamationAcception1 = Me
	End Sub
	
	Private Sub detach_MemberCoreProclamations1(ByVal entity As MemberCoreProclamation)
		Me.SendPropertyChanging
		entity.MW_ProclamationAcception1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_PostComplainant")>  _
Partial Public Class MW_PostComplainant
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _OwnerComplainants As System.Data.Linq.EntitySet(Of OwnerComplainant)
	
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
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._OwnerComplainants = New System.Data.Linq.EntitySet(Of OwnerComplainant)(AddressOf Me.attach_OwnerComplainants, AddressOf Me.detach_OwnerComplainants)
		OnCreated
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_PostComplainant_OwnerComplainant", Storage:="_OwnerComplainants", ThisKey:="ID", OtherKey:="MW_PostComplainant")>  _
	Public Property OwnerComplainants() As System.Data.Linq.EntitySet(Of OwnerComplainant)
		Get
			Return Me._OwnerComplainants
		End Get
		Set
			Me._OwnerComplainants.Assign(value)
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
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_OwnerComplainants(ByVal entity As OwnerComplainant)
		Me.SendPropertyChanging
		entity.MW_PostComplainant1 = Me
	End Sub
	
	Private Sub detach_OwnerComplainants(ByVal entity As OwnerComplainant)
		Me.SendPropertyChanging
		entity.MW_PostComplainant1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerWitnessComplainant")>  _
Partial Public Class OwnerWitnessComplainant
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _OwnerComplainant As System.Nullable(Of Decimal)
	
	Private _FirstNameOwner As String
	
	Private _LastNameOwner As String
	
	Private _MobileOwner As String
	
	Private _PhoneOwner As String
	
	Private _AddressOwner As String
	
	Private _OwnerComplainant1 As System.Data.Linq.EntityRef(Of OwnerComplainant)
	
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
	Partial Private Sub OnOwnerComplainantChanging(value As System.Nullable(Of Decimal))
    End Sub
	Partial Private Sub OnOwnerComplainantChanged()
    End Sub
	Partial Private Sub OnFirstNameOwnerChanging(value As String)
    End Sub
	Partial Private Sub OnFirstNameOwnerChanged()
    End Sub
	Partial Private Sub OnLastNameOwnerChanging(value As String)
    End Sub
	Partial Private Sub OnLastNameOwnerChanged()
    End Sub
	Partial Private Sub OnMobileOwnerChanging(value As String)
    End Sub
	Partial Private Sub OnMobileOwnerChanged()
    End Sub
	Partial Private Sub OnPhoneOwnerChanging(value As String)
    End Sub
	Partial Private Sub OnPhoneOwnerChanged()
    End Sub
	Partial Private Sub OnAddressOwnerChanging(value As String)
    End Sub
	Partial Private Sub OnAddressOwnerChanged()
    End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._OwnerComplainant1 = New System.Data.Linq.EntityRef(Of OwnerComplainant)()
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerComplainant", DbType:="Decimal(36,0)")>  _
	Public Property OwnerComplainant() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerComplainant
		End Get
		Set
			If (Me._OwnerComplainant.Equals(value) = false) Then
				If Me._OwnerComplainant1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnOwnerComplainantChanging(value)
				Me.SendPropertyChanging
				Me._OwnerComplainant = value
				Me.SendPropertyChanged("OwnerComplainant")
				Me.OnOwnerComplainantChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FirstNameOwner", DbType:="NVarChar(250)")>  _
	Public Property FirstNameOwner() As String
		Get
			Return Me._FirstNameOwner
		End Get
		Set
			If (String.Equals(Me._FirstNameOwner, value) = false) Then
				Me.OnFirstNameOwnerChanging(value)
				Me.SendPropertyChanging
				Me._FirstNameOwner = value
				Me.SendPropertyChanged("FirstNameOwner")
				Me.OnFirstNameOwnerChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastNameOwner", DbType:="NVarChar(250)")>  _
	Public Property LastNameOwner() As String
		Get
			Return Me._LastNameOwner
		End Get
		Set
			If (String.Equals(Me._LastNameOwner, value) = false) Then
				Me.OnLastNameOwnerChanging(value)
				Me.SendPropertyChanging
				Me._LastNameOwner = value
				Me.SendPropertyChanged("LastNameOwner")
				Me.OnLastNameOwnerChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MobileOwner", DbType:="NVarChar(250)")>  _
	Public Property MobileOwner() As String
		Get
			Return Me._MobileOwner
		End Get
		Set
			If (String.Equals(Me._MobileOwner, value) = false) Then
				Me.OnMobileOwnerChanging(value)
				Me.SendPropertyChanging
				Me._MobileOwner = value
				Me.SendPropertyChanged("MobileOwner")
				Me.OnMobileOwnerChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PhoneOwner", DbType:="NVarChar(250)")>  _
	Public Property PhoneOwner() As String
		Get
			Return Me._PhoneOwner
		End Get
		Set
			If (String.Equals(Me._PhoneOwner, value) = false) Then
				Me.OnPhoneOwnerChanging(value)
				Me.SendPropertyChanging
				Me._PhoneOwner = value
				Me.SendPropertyChanged("PhoneOwner")
				Me.OnPhoneOwnerChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressOwner", DbType:="NVarChar(2500)")>  _
	Public Property AddressOwner() As String
		Get
			Return Me._AddressOwner
		End Get
		Set
			If (String.Equals(Me._AddressOwner, value) = false) Then
				Me.OnAddressOwnerChanging(value)
				Me.SendPropertyChanging
				Me._AddressOwner = value
				Me.SendPropertyChanged("AddressOwner")
				Me.OnAddressOwnerChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerComplainant_OwnerWitnessComplainant", Storage:="_OwnerComplainant1", ThisKey:="OwnerComplainant", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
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
					previousValue.OwnerWitnessComplainants.Remove(Me)
				End If
				Me._OwnerComplainant1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.OwnerWitnessComplainants.Add(Me)
					Me._OwnerComplainant = value.ID
				Else
					Me._OwnerComplainant = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("OwnerComplainant1")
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
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
