
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreFormParam")>  _
Partial Public Class MemberCoreFormParam
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCoreForm As System.Nullable(Of Decimal)
	
	Private _ParamName As String
	
	Private _MW_ParamType As System.Nullable(Of Short)
	
	Private _ParamValue As String
	
	Private _BaseFormTemplateIDArchive As System.Nullable(Of Decimal)
	
	Private _MW_ParamType1 As System.Data.Linq.EntityRef(Of MW_ParamType)
	
	Private _MemberCoreForm1 As System.Data.Linq.EntityRef(Of MemberCoreForm)
	
   Public Sub New()
       MyBase.New
       Me._MW_ParamType1 = New System.Data.Linq.EntityRef(Of MW_ParamType)()
       Me._MemberCoreForm1 = New System.Data.Linq.EntityRef(Of MemberCoreForm)()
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreForm() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreForm
		End Get
		Set
			If (Me._MemberCoreForm.Equals(value) = false) Then
				If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreForm = value
				Me.SendPropertyChanged("MemberCoreForm")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamName", DbType:="NVarChar(250)")>  _
	Public Property ParamName() As String
		Get
			Return Me._ParamName
		End Get
		Set
			If (String.Equals(Me._ParamName, value) = false) Then
				Me.SendPropertyChanging
				Me._ParamName = value
				Me.SendPropertyChanged("ParamName")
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
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ParamType = value
				Me.SendPropertyChanged("MW_ParamType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamValue", DbType:="NVarChar(4000)")>  _
	Public Property ParamValue() As String
		Get
			Return Me._ParamValue
		End Get
		Set
			If (String.Equals(Me._ParamValue, value) = false) Then
				Me.SendPropertyChanging
				Me._ParamValue = value
				Me.SendPropertyChanged("ParamValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplateIDArchive", DbType:="Decimal(36,0)")>  _
	Public Property BaseFormTemplateIDArchive() As System.Nullable(Of Decimal)
		Get
			Return Me._BaseFormTemplateIDArchive
		End Get
		Set
			If (Me._BaseFormTemplateIDArchive.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BaseFormTemplateIDArchive = value
				Me.SendPropertyChanged("BaseFormTemplateIDArchive")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ParamType_MemberCoreFormParam", Storage:="_MW_ParamType1", ThisKey:="MW_ParamType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ParamType1() As MW_ParamType
		Get
			Return Me._MW_ParamType1.Entity
		End Get
		Set
			Dim previousValue As MW_ParamType = Me._MW_ParamType1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_ParamType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ParamType1.Entity = Nothing
					previousValue.MemberCoreFormParams.Remove(Me)
				End If
				Me._MW_ParamType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreFormParams.Add(Me)
					Me._MW_ParamType = value.ID
				Else
					Me._MW_ParamType = Nothing
				End If
				Me.SendPropertyChanged("MW_ParamType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_MemberCoreFormParam", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreForm1() As MemberCoreForm
		Get
			Return Me._MemberCoreForm1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreForm1.Entity = Nothing
					previousValue.MemberCoreFormParams.Remove(Me)
				End If
				Me._MemberCoreForm1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreFormParams.Add(Me)
					Me._MemberCoreForm = value.ID
				Else
					Me._MemberCoreForm = Nothing
				End If
				Me.SendPropertyChanged("MemberCoreForm1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerProjectNID")>  _
Partial Public Class OwnerProjectNID
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _FirstNameOwner As String
	
	Private _LastNameOwner As String
	
	Private _MobileOwner As String
	
	Private _PhoneOwner As String
	
	Private _AddressOwner As String
	
	Private _ProjectNID1 As System.Data.Linq.EntityRef(Of ProjectNID)
	
   Public Sub New()
       MyBase.New
       Me._ProjectNID1 = New System.Data.Linq.EntityRef(Of ProjectNID)()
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			If (Me._ProjectNID.Equals(value) = false) Then
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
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
				Me.SendPropertyChanging
				Me._FirstNameOwner = value
				Me.SendPropertyChanged("FirstNameOwner")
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
				Me.SendPropertyChanging
				Me._LastNameOwner = value
				Me.SendPropertyChanged("LastNameOwner")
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
				Me.SendPropertyChanging
				Me._MobileOwner = value
				Me.SendPropertyChanged("MobileOwner")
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
				Me.SendPropertyChanging
				Me._PhoneOwner = value
				Me.SendPropertyChanged("PhoneOwner")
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
				Me.SendPropertyChanging
				Me._AddressOwner = value
				Me.SendPropertyChanged("AddressOwner")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_OwnerProjectNID", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.OwnerProjectNIDs.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.OwnerProjectNIDs.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = Nothing
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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
