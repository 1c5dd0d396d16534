' Three LINQ to SQL entity classes, each mapped by attributes to a database table, with change
' notification so a DataContext can track edits. Every scalar setter changes nothing when the
' value is equal; otherwise it raises PropertyChanging, stores the field, then raises
' PropertyChanged with the property name. A foreign key is held twice: as a scalar column field
' and as an EntityRef to the parent object. The reference setter keeps both in step with the
' parent's EntitySet. Parent classes build each EntitySet with attach and detach callbacks, which
' set the child's back-reference when items are added or removed.
Option Strict On
Option Explicit On


''' <summary>
''' Maps one row of dbo.PlanMemberCoreOff, linked to a BI_PlanRefStartDate parent (optional) and a
''' MemberCore parent (required).
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanMemberCoreOff")>  _
Public Class PlanMemberCoreOff
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name serves every PropertyChanging event in
	''' this class, so raising it allocates nothing; handlers cannot learn from it which property is
	''' about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Identity key: IsDbGenerated plus AutoSync.OnInsert means the database assigns the value and
	''' it is read back into this field after an insert.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Nullable foreign-key column; Nothing means the row has no BI_PlanRefStartDate parent.
	''' </summary>
	Private _BI_PlanRefStartDate As System.Nullable(Of Decimal)
	
	Private _MemberCore As Decimal
	
	''' <summary>
	''' The off-period dates and CreatedDate are free text in NVarChar(250) columns; no parsing or
	''' format checks happen here.
	''' </summary>
	Private _FromOffDate As String
	
	Private _EndOffDate As String
	
	Private _CreatedDate As String
	
	''' <summary>
	''' Holds the parent object for the BI_PlanRefStartDate key; it is filled either by loading or
	''' by assigning BI_PlanRefStartDate1.
	''' </summary>
	Private _BI_PlanRefStartDate1 As System.Data.Linq.EntityRef(Of BI_PlanRefStartDate)
	
	Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)

	''' <summary>
	''' Fresh EntityRef instances report HasLoadedOrAssignedValue as False, which lets the scalar
	''' key setters run until a parent is loaded or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_PlanRefStartDate1 = New System.Data.Linq.EntityRef(Of BI_PlanRefStartDate)
		Me._MemberCore1 = New System.Data.Linq.EntityRef(Of MemberCore)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Equal values return early, so assigning the current ID raises no events and does not
			' mark the entity changed.
			If ((Me._ID = value)  _
						= false) Then
				' PropertyChanging must come before the field changes so a listener can still see
				' the old state.
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_PlanRefStartDate", DbType:="Decimal(18,0)")>  _
	Public Property BI_PlanRefStartDate() As System.Nullable(Of Decimal)
		Get
			Return Me._BI_PlanRefStartDate
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a number as
			' unequal, so clearing an already empty key is a no-op.
			If (Me._BI_PlanRefStartDate.Equals(value) = false) Then
				' Once the parent object is loaded or assigned, the scalar key is locked. Changing
				' it here throws before any event or store, leaving the field unchanged. Callers
				' must change the parent through BI_PlanRefStartDate1 instead.
				If Me._BI_PlanRefStartDate1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_PlanRefStartDate = value
				Me.SendPropertyChanged("BI_PlanRefStartDate")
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
				' Same lock as the nullable key: with MemberCore1 loaded or assigned, a different
				' MemberCore number throws and nothing is changed.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromOffDate", DbType:="NVarChar(250)")>  _
	Public Property FromOffDate() As String
		Get
			Return Me._FromOffDate
		End Get
		Set
			If (String.Equals(Me._FromOffDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FromOffDate = value
				Me.SendPropertyChanged("FromOffDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndOffDate", DbType:="NVarChar(250)")>  _
	Public Property EndOffDate() As String
		Get
			Return Me._EndOffDate
		End Get
		Set
			If (String.Equals(Me._EndOffDate, value) = false) Then
				Me.SendPropertyChanging
				Me._EndOffDate = value
				Me.SendPropertyChanged("EndOffDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NVarChar(250)")>  _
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
	
	''' <summary>
	''' Navigation to the parent row, joined on this BI_PlanRefStartDate column to the parent's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_PlanRefStartDate_PlanMemberCoreOff", Storage:="_BI_PlanRefStartDate1", ThisKey:="BI_PlanRefStartDate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_PlanRefStartDate1() As BI_PlanRefStartDate
		Get
			Return Me._BI_PlanRefStartDate1.Entity
		End Get
		Set
			Dim previousValue As BI_PlanRefStartDate = Me._BI_PlanRefStartDate1.Entity
			' Runs when the parent really changes, or when the reference was never loaded or
			' assigned. Assigning Nothing to an untouched reference therefore still executes and
			' clears the key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_PlanRefStartDate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is emptied before removing this row from the old parent's
					' collection. That removal calls the parent's detach callback, which sets this
					' property to Nothing again. Because the reference is already assigned and
					' empty, the nested call finds nothing to change.
					Me._BI_PlanRefStartDate1.Entity = Nothing
					previousValue.PlanMemberCoreOffs.Remove(Me)
				End If
				' The new parent is stored before Add for the same reason: Add triggers the
				' parent's attach callback, which assigns this property back to the same value,
				' and the nested call sees no difference and returns.
				Me._BI_PlanRefStartDate1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanMemberCoreOffs.Add(Me)
					' The key is copied straight into the field, skipping the property setter,
					' which would now throw because the reference has a value. Example: assigning
					' a parent whose ID is 42 makes BI_PlanRefStartDate 42.
					Me._BI_PlanRefStartDate = value.ID
				Else
					' Detaching from the parent sets the nullable key to Nothing.
					Me._BI_PlanRefStartDate = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("BI_PlanRefStartDate1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Required parent link, joined on this MemberCore column to MemberCore's ID, kept in sync the
	''' same way as BI_PlanRefStartDate1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_PlanMemberCoreOff", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.PlanMemberCoreOffs.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanMemberCoreOffs.Add(Me)
					Me._MemberCore = value.ID
				Else
					' The key column is not nullable, so clearing the parent sets MemberCore to 0
					' rather than Nothing.
					Me._MemberCore = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChangingEvent is the hidden backing delegate Visual Basic creates for the event, and
	''' Nothing means no handlers. Overridable so a subclass can add work around every notification.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, each PropertyChanged gets fresh args carrying the property name,
	''' such as "MemberCore1" when the parent object changes.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Maps dbo.MW_GasModuleValueMoneyType, a parent table with a SmallInt key and a description,
''' owning a collection of GasModule rows.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_GasModuleValueMoneyType")>  _
Public Class MW_GasModuleValueMoneyType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Not an identity column, so the caller must set ID before the row is inserted.
	''' </summary>
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' GasModule rows whose MW_GasModuleValueMoneyType column equals this ID.
	''' </summary>
	Private _GasModules As System.Data.Linq.EntitySet(Of GasModule)

	Public Sub New()
		MyBase.New
		' The two callbacks run whenever a GasModule enters or leaves the set, keeping each
		' child's back-reference pointed at this object.
		Me._GasModules = New System.Data.Linq.EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasModuleValueMoneyType_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="MW_GasModuleValueMoneyType")>  _
	Public Property GasModules() As System.Data.Linq.EntitySet(Of GasModule)
		Get
			Return Me._GasModules
		End Get
		Set
			' Assign replaces the set's contents with the given sequence instead of swapping the
			' instance; added and removed items pass through the attach and detach callbacks.
			Me._GasModules.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Raises PropertyChanging for this parent, then points the child's MW_GasModuleValueMoneyType1
	''' at this object.
	''' </summary>
	Private Sub attach_GasModules(ByVal entity As GasModule)
		Me.SendPropertyChanging
		entity.MW_GasModuleValueMoneyType1 = Me
	End Sub
	
	''' <summary>
	''' Clears the child's back-reference when it leaves the set, after raising PropertyChanging for
	''' this parent.
	''' </summary>
	Private Sub detach_GasModules(ByVal entity As GasModule)
		Me.SendPropertyChanging
		entity.MW_GasModuleValueMoneyType1 = Nothing
	End Sub
End Class

''' <summary>
''' Maps dbo.BI_MemberSanadType: an identity-keyed row with an optional MW_MemberSanadValue parent
''' and two child collections.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_MemberSanadType")>  _
Public Class BI_MemberSanadType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	''' <summary>
	''' Nullable SmallInt foreign key to MW_MemberSanadValue.ID, guarded by MW_MemberSanadValue1 as
	''' in the classes above.
	''' </summary>
	Private _MW_MemberSanadValue As System.Nullable(Of Short)
	
	''' <summary>
	''' Plain nullable column with no association, so its setter has no lock and can change at any
	''' time.
	''' </summary>
	Private _UsedInActivity As System.Nullable(Of Integer)
	
	''' <summary>
	''' Child rows whose BI_MemberSanadType column equals this ID; each item has its own attach and
	''' detach pair.
	''' </summary>
	Private _MemberCoreSanadExceptionTemplates As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplate)
	
	Private _MemberCoreSpecializationSanads As System.Data.Linq.EntitySet(Of MemberCoreSpecializationSanad)
	
	Private _MW_MemberSanadValue1 As System.Data.Linq.EntityRef(Of MW_MemberSanadValue)

	Public Sub New()
		MyBase.New
		Me._MemberCoreSanadExceptionTemplates = New System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplate)(AddressOf Me.attach_MemberCoreSanadExceptionTemplates, AddressOf Me.detach_MemberCoreSanadExceptionTemplates)
		Me._MemberCoreSpecializationSanads = New System.Data.Linq.EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
		Me._MW_MemberSanadValue1 = New System.Data.Linq.EntityRef(Of MW_MemberSanadValue)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberSanadValue", DbType:="SmallInt")>  _
	Public Property MW_MemberSanadValue() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberSanadValue
		End Get
		Set
			' Two Nothing values compare equal, so reassigning an empty key raises nothing.
			If (Me._MW_MemberSanadValue.Equals(value) = false) Then
				' A loaded or assigned MW_MemberSanadValue1 locks this key; a different value
				' throws and the stored key is kept.
				If Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberSanadValue = value
				Me.SendPropertyChanged("MW_MemberSanadValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsedInActivity", DbType:="Int")>  _
	Public Property UsedInActivity() As System.Nullable(Of Integer)
		Get
			Return Me._UsedInActivity
		End Get
		Set
			If (Me._UsedInActivity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._UsedInActivity = value
				Me.SendPropertyChanged("UsedInActivity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberSanadType_MemberCoreSanadExceptionTemplate", Storage:="_MemberCoreSanadExceptionTemplates", ThisKey:="ID", OtherKey:="BI_MemberSanadType")>  _
	Public Property MemberCoreSanadExceptionTemplates() As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplate)
		Get
			Return Me._MemberCoreSanadExceptionTemplates
		End Get
		Set
			Me._MemberCoreSanadExceptionTemplates.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberSanadType_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="BI_MemberSanadType")>  _
	Public Property MemberCoreSpecializationSanads() As System.Data.Linq.EntitySet(Of MemberCoreSpecializationSanad)
		Get
			Return Me._MemberCoreSpecializationSanads
		End Get
		Set
			Me._MemberCoreSpecializationSanads.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberSanadValue_BI_MemberSanadType", Storage:="_MW_MemberSanadValue1", ThisKey:="MW_MemberSanadValue", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberSanadValue1() As MW_MemberSanadValue
		Get
			Return Me._MW_MemberSanadValue1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberSanadValue = Me._MW_MemberSanadValue1.Entity
			' Same sync pattern as the other parent references: old parent's collection first,
			' then the new one, then the scalar key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberSanadValue1.Entity = Nothing
					previousValue.BI_MemberSanadTypes.Remove(Me)
				End If
				Me._MW_MemberSanadValue1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_MemberSanadTypes.Add(Me)
					' Example: assigning a parent with ID 7 stores 7 in MW_MemberSanadValue
					' without going through its locked setter.
					Me._MW_MemberSanadValue = value.ID
				Else
					' Clearing the parent leaves the nullable key as Nothing.
					Me._MW_MemberSanadValue = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberSanadValue1")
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Both child collections use a property named BI_MemberSanadType1 for the back-reference;
	''' attach points it at this object after flagging this parent as changing.
	''' </summary>
	Private Sub attach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
		Me.SendPropertyChanging
		entity.BI_MemberSanadType1 = Me
	End Sub
	
	''' <summary>
	''' Detach empties the template's back-reference when it leaves the set.
	''' </summary>
	Private Sub detach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
		Me.SendPropertyChanging
		entity.BI_MemberSanadType1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.BI_MemberSanadType1 = Me
	End Sub
	
	''' <summary>
	''' Mirror of the specialization attach callback: empties the child's back-reference on removal.
	''' </summary>
	Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.BI_MemberSanadType1 = Nothing
	End Sub
End Class
