' Maps three database tables (dbo.BI_ElectionDefect, dbo.BI_EncouragementType and
' dbo.BI_GroupProjectType) to LINQ to SQL entity classes that report their own changes to
' listeners. Every column setter runs the same steps: it skips equal values, calls the partial
' Changing hook, raises PropertyChanging, stores the value, raises PropertyChanged with the
' property name, then calls the partial Changed hook. The constructor builds each child collection
' as an EntitySet with attach and detach callbacks, and those callbacks point the child's
' back-reference at this object or clear it. BI_GroupProjectType also holds a reference to a
' MW_BaseGroupProjectType parent, and its setter keeps the raw key column in step with that
' reference.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

#Region "BI_ElectionDefect"
<Table(Name:="dbo.BI_ElectionDefect")> _
Partial Public Class BI_ElectionDefect
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared PropertyChangingEventArgs with an empty property name serves every changing
	''' notification in this class, so none is allocated per set. Listeners only learn that
	''' something on the object is about to change, not which member.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Holds 0 on a new object until the database assigns the identity value on insert.
	''' </summary>
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	''' <summary>
	''' Child rows whose BI_ElectionDefect column equals this ID; adding or removing an item runs
	''' the attach and detach callbacks below.
	''' </summary>
	Private _ElectionSerialDetails As EntitySet(Of ElectionSerialDetail)
	
	#Region "ExtensibilityMethods"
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
    Partial Private Sub OnEntityCodeChanging(value As String)
    End Sub
    Partial Private Sub OnEntityCodeChanged()
    End Sub
    #End Region
	
	''' <summary>
	''' The EntitySet is created before OnCreated runs, so a partial OnCreated implementation
	''' already sees a usable collection. The two callbacks passed here are how a membership change
	''' reaches the child's back-reference.
	''' </summary>
	Public Sub New()
		MyBase.New
		_ElectionSerialDetails = New EntitySet(Of ElectionSerialDetail)(AddressOf attach_ElectionSerialDetails, AddressOf detach_ElectionSerialDetails)
		OnCreated
	End Sub
	
	''' <summary>
	''' With IsDbGenerated and AutoSync.OnInsert, the value is read back from the database after the
	''' row is inserted, so callers normally leave it unset.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' The equality guard makes assigning the current value a no-op: no hooks run and no
			' events fire, so nothing is recorded as changed.
			If ((Me._ID = value)  _
						= false) Then
				' The Changing hook and PropertyChanging fire while the old value is still stored,
				' so a tracker can snapshot the original first. PropertyChanged fires only after
				' the field holds the new value.
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' String.Equals compares ordinally and treats two Nothing values as equal. So Nothing
			' over Nothing is a no-op, while Nothing against an empty string counts as a change.
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not check length; the NVarChar(250) limit is left to the database.
	''' </summary>
	<Column(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.OnEntityCodeChanging(value)
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
				Me.OnEntityCodeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' One-to-many link: this class's ID matches the BI_ElectionDefect column on
	''' ElectionSerialDetail.
	''' </summary>
	<Association(Name:="BI_ElectionDefect_ElectionSerialDetail", Storage:="_ElectionSerialDetails", ThisKey:="ID", OtherKey:="BI_ElectionDefect")>  _
	Public Property ElectionSerialDetails() As EntitySet(Of ElectionSerialDetail)
		Get
			Return Me._ElectionSerialDetails
		End Get
		Set
			' Assign replaces the contents of the existing EntitySet rather than swapping the
			' instance, so the callbacks wired in the constructor stay attached.
			Me._ElectionSerialDetails.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Runs before every column change and before every collection membership change. It checks the
	''' event's delegate field so nothing is raised when there are no subscribers.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing notification, each call builds new args carrying the property name, so
	''' listeners can tell which member changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' The EntitySet calls this when a child is added. SendPropertyChanging marks this parent
	''' first, then the child's BI_ElectionDefect1 reference is pointed here so both ends of the
	''' relation agree.
	''' </summary>
	Private Sub attach_ElectionSerialDetails(ByVal entity As ElectionSerialDetail)
		Me.SendPropertyChanging
		entity.BI_ElectionDefect1 = Me
	End Sub
	
	''' <summary>
	''' Called when a child is removed; clearing the child's reference detaches it on the child side
	''' too.
	''' </summary>
	Private Sub detach_ElectionSerialDetails(ByVal entity As ElectionSerialDetail)
		Me.SendPropertyChanging
		entity.BI_ElectionDefect1 = Nothing
	End Sub
End Class
#End Region


#Region "BI_EncouragementType"
<Table(Name:="dbo.BI_EncouragementType")> _
Partial Public Class BI_EncouragementType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	''' <summary>
	''' Nullable because the column is plain Int without NOT NULL; an empty value maps to SQL NULL.
	''' </summary>
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' The date is kept as text in a fixed-width NChar(10) column, not a date type. A shorter value
	''' read back from the database comes padded with trailing spaces, which the setter's ordinal
	''' comparison then treats as different from the unpadded text.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MemberCoreEncouragements As EntitySet(Of MemberCoreEncouragement)
	
	#Region "ExtensibilityMethods"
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
    Partial Private Sub OnEntityCodeChanging(value As String)
    End Sub
    Partial Private Sub OnEntityCodeChanged()
    End Sub
    Partial Private Sub OnModifierChanging(value As Integer?)
    End Sub
    Partial Private Sub OnModifierChanged()
    End Sub
    Partial Private Sub OnModifiedDateChanging(value As String)
    End Sub
    Partial Private Sub OnModifiedDateChanged()
    End Sub
    Partial Private Sub OnCreatorChanging(value As Integer?)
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
		_MemberCoreEncouragements = New EntitySet(Of MemberCoreEncouragement)(AddressOf attach_MemberCoreEncouragements, AddressOf detach_MemberCoreEncouragements)
		OnCreated
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	
	''' <summary>
	''' This EntityCode column is NVarChar(50), narrower than the NVarChar(250) column of the same
	''' name on BI_ElectionDefect.
	''' </summary>
	<Column(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.OnEntityCodeChanging(value)
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
				Me.OnEntityCodeChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nullable Equals treats two empty values as equal and an empty value as unequal to
			' any number. For example, moving from Nothing to 0 counts as a change and raises both
			' events.
			If (Me._Modifier.Equals(value) = false) Then
				Me.OnModifierChanging(value)
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
				Me.OnModifierChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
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
	
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	''' <summary>
	''' One-to-many link: MemberCoreEncouragement rows whose BI_EncouragementType column equals this
	''' ID.
	''' </summary>
	<Association(Name:="BI_EncouragementType_MemberCoreEncouragement", Storage:="_MemberCoreEncouragements", ThisKey:="ID", OtherKey:="BI_EncouragementType")>  _
	Public Property MemberCoreEncouragements() As EntitySet(Of MemberCoreEncouragement)
		Get
			Return Me._MemberCoreEncouragements
		End Get
		Set
			Me._MemberCoreEncouragements.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Add callback: points the child's BI_EncouragementType1 at this object after marking this
	''' object as changing.
	''' </summary>
	Private Sub attach_MemberCoreEncouragements(ByVal entity As MemberCoreEncouragement)
		Me.SendPropertyChanging
		entity.BI_EncouragementType1 = Me
	End Sub
	
	''' <summary>
	''' Remove callback: clears the child's BI_EncouragementType1 so the child no longer refers to
	''' this object.
	''' </summary>
	Private Sub detach_MemberCoreEncouragements(ByVal entity As MemberCoreEncouragement)
		Me.SendPropertyChanging
		entity.BI_EncouragementType1 = Nothing
	End Sub
End Class
#End Region

#Region "BI_GroupProjectType"
<Table(Name:="dbo.BI_GroupProjectType")> _
Partial Public Class BI_GroupProjectType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' The key is Short (SmallInt identity), so it holds at most 32767, unlike the Integer keys of
	''' the other two classes.
	''' </summary>
	Private _ID As Short
	
	Private _Description As String
	
	Private _MinFloor As System.Nullable(Of Integer)
	
	Private _MaxFloor As System.Nullable(Of Integer)
	
	Private _MinMetraj As System.Nullable(Of Integer)
	
	Private _MaxMetraj As System.Nullable(Of Integer)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _IndexNumber As System.Nullable(Of Integer)
	
	''' <summary>
	''' Raw key value of the referenced MW_BaseGroupProjectType row. Both setters below keep it
	''' consistent with _MW_BaseGroupProjectType1.
	''' </summary>
	Private _MW_BaseGroupProjectType As System.Nullable(Of Short)
	
	''' <summary>
	''' Decimal(10,2) allows 8 digits before the point and 2 after, for example 12345678.99.
	''' </summary>
	Private _TaskCoffCount As System.Nullable(Of Decimal)
	
	Private _TaskTemplates As EntitySet(Of TaskTemplate)
	
	Private _TaskTemplateHistories As EntitySet(Of TaskTemplateHistory)
	
	Private _ProjectNIDHistories As EntitySet(Of ProjectNIDHistory)
	
	Private _ProjectNIDs As EntitySet(Of ProjectNID)
	
	''' <summary>
	''' Holds the referenced parent object; it may be unloaded, loaded from the database, or
	''' assigned in code.
	''' </summary>
	Private _MW_BaseGroupProjectType1 As EntityRef(Of MW_BaseGroupProjectType)
	
	#Region "ExtensibilityMethods"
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
    Partial Private Sub OnMinFloorChanging(value As Integer?)
    End Sub
    Partial Private Sub OnMinFloorChanged()
    End Sub
    Partial Private Sub OnMaxFloorChanging(value As Integer?)
    End Sub
    Partial Private Sub OnMaxFloorChanged()
    End Sub
    Partial Private Sub OnMinMetrajChanging(value As Integer?)
    End Sub
    Partial Private Sub OnMinMetrajChanged()
    End Sub
    Partial Private Sub OnMaxMetrajChanging(value As Integer?)
    End Sub
    Partial Private Sub OnMaxMetrajChanged()
    End Sub
    Partial Private Sub OnModifierChanging(value As Integer?)
    End Sub
    Partial Private Sub OnModifierChanged()
    End Sub
    Partial Private Sub OnModifiedDateChanging(value As String)
    End Sub
    Partial Private Sub OnModifiedDateChanged()
    End Sub
    Partial Private Sub OnCreatorChanging(value As Integer?)
    End Sub
    Partial Private Sub OnCreatorChanged()
    End Sub
    Partial Private Sub OnCreatedDateChanging(value As String)
    End Sub
    Partial Private Sub OnCreatedDateChanged()
    End Sub
    Partial Private Sub OnIndexNumberChanging(value As Integer?)
    End Sub
    Partial Private Sub OnIndexNumberChanged()
    End Sub
    Partial Private Sub OnMW_BaseGroupProjectTypeChanging(value As Short?)
    End Sub
    Partial Private Sub OnMW_BaseGroupProjectTypeChanged()
    End Sub
    Partial Private Sub OnTaskCoffCountChanging(value As Decimal?)
    End Sub
    Partial Private Sub OnTaskCoffCountChanged()
    End Sub
    #End Region
	
	Public Sub New()
		MyBase.New
		_TaskTemplates = New EntitySet(Of TaskTemplate)(AddressOf attach_TaskTemplates, AddressOf detach_TaskTemplates)
		_TaskTemplateHistories = New EntitySet(Of TaskTemplateHistory)(AddressOf attach_TaskTemplateHistories, AddressOf detach_TaskTemplateHistories)
		_ProjectNIDHistories = New EntitySet(Of ProjectNIDHistory)(AddressOf attach_ProjectNIDHistories, AddressOf detach_ProjectNIDHistories)
		_ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf attach_ProjectNIDs, AddressOf detach_ProjectNIDs)
		' Resetting the EntityRef to its default leaves it with no loaded or assigned value. That
		' state is what lets the raw key setter accept a direct key change.
		_MW_BaseGroupProjectType1 = Nothing
		OnCreated
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	''' <summary>
	''' Mapped as a non-nullable column, unlike Description on the other two classes.
	''' </summary>
	<Column(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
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
	
	<Column(Storage:="_MinFloor", DbType:="Int")>  _
	Public Property MinFloor() As System.Nullable(Of Integer)
		Get
			Return Me._MinFloor
		End Get
		Set
			If (Me._MinFloor.Equals(value) = false) Then
				Me.OnMinFloorChanging(value)
				Me.SendPropertyChanging
				Me._MinFloor = value
				Me.SendPropertyChanged("MinFloor")
				Me.OnMinFloorChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MaxFloor", DbType:="Int")>  _
	Public Property MaxFloor() As System.Nullable(Of Integer)
		Get
			Return Me._MaxFloor
		End Get
		Set
			If (Me._MaxFloor.Equals(value) = false) Then
				Me.OnMaxFloorChanging(value)
				Me.SendPropertyChanging
				Me._MaxFloor = value
				Me.SendPropertyChanged("MaxFloor")
				Me.OnMaxFloorChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MinMetraj", DbType:="Int")>  _
	Public Property MinMetraj() As System.Nullable(Of Integer)
		Get
			Return Me._MinMetraj
		End Get
		Set
			If (Me._MinMetraj.Equals(value) = false) Then
				Me.OnMinMetrajChanging(value)
				Me.SendPropertyChanging
				Me._MinMetraj = value
				Me.SendPropertyChanged("MinMetraj")
				Me.OnMinMetrajChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MaxMetraj", DbType:="Int")>  _
	Public Property MaxMetraj() As System.Nullable(Of Integer)
		Get
			Return Me._MaxMetraj
		End Get
		Set
			If (Me._MaxMetraj.Equals(value) = false) Then
				Me.OnMaxMetrajChanging(value)
				Me.SendPropertyChanging
				Me._MaxMetraj = value
				Me.SendPropertyChanged("MaxMetraj")
				Me.OnMaxMetrajChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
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
	
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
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
	
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_IndexNumber", DbType:="Int")>  _
	Public Property IndexNumber() As System.Nullable(Of Integer)
		Get
			Return Me._IndexNumber
		End Get
		Set
			If (Me._IndexNumber.Equals(value) = false) Then
				Me.OnIndexNumberChanging(value)
				Me.SendPropertyChanging
				Me._IndexNumber = value
				Me.SendPropertyChanged("IndexNumber")
				Me.OnIndexNumberChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_BaseGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_BaseGroupProjectType
		End Get
		Set
			' Once the reference object is loaded or assigned, changing only the raw key would
			' make key and reference disagree, so this throws
			' ForeignKeyReferenceAlreadyHasValueException. In that state, change
			' MW_BaseGroupProjectType1 instead.
			If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
				If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_BaseGroupProjectTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_BaseGroupProjectType = value
				Me.SendPropertyChanged("MW_BaseGroupProjectType")
				Me.OnMW_BaseGroupProjectTypeChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_TaskCoffCount", DbType:="Decimal(10,2)")>  _
	Public Property TaskCoffCount() As System.Nullable(Of Decimal)
		Get
			Return Me._TaskCoffCount
		End Get
		Set
			If (Me._TaskCoffCount.Equals(value) = false) Then
				Me.OnTaskCoffCountChanging(value)
				Me.SendPropertyChanging
				Me._TaskCoffCount = value
				Me.SendPropertyChanged("TaskCoffCount")
				Me.OnTaskCoffCountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' All four collections join this ID to a BI_GroupProjectType column on their child table, each
	''' with its own attach and detach pair.
	''' </summary>
	<Association(Name:="BI_GroupProjectType_TaskTemplate", Storage:="_TaskTemplates", ThisKey:="ID", OtherKey:="BI_GroupProjectType")>  _
	Public Property TaskTemplates() As EntitySet(Of TaskTemplate)
		Get
			Return Me._TaskTemplates
		End Get
		Set
			Me._TaskTemplates.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_GroupProjectType_TaskTemplateHistory", Storage:="_TaskTemplateHistories", ThisKey:="ID", OtherKey:="BI_GroupProjectType")>  _
	Public Property TaskTemplateHistories() As EntitySet(Of TaskTemplateHistory)
		Get
			Return Me._TaskTemplateHistories
		End Get
		Set
			Me._TaskTemplateHistories.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_GroupProjectType_ProjectNIDHistory", Storage:="_ProjectNIDHistories", ThisKey:="ID", OtherKey:="BI_GroupProjectType")>  _
	Public Property ProjectNIDHistories() As EntitySet(Of ProjectNIDHistory)
		Get
			Return Me._ProjectNIDHistories
		End Get
		Set
			Me._ProjectNIDHistories.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_GroupProjectType_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="BI_GroupProjectType")>  _
	Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
		Get
			Return Me._ProjectNIDs
		End Get
		Set
			Me._ProjectNIDs.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key side of the link: this class's MW_BaseGroupProjectType value matches the
	''' parent's ID.
	''' </summary>
	<Association(Name:="MW_BaseGroupProjectType_BI_GroupProjectType", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_BaseGroupProjectType1() As MW_BaseGroupProjectType
		Get
			' Reading Entity on an unloaded reference may load the parent at this point, when the
			' context allows deferred loading.
			Return Me._MW_BaseGroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
			' Proceeds when the value differs, or when nothing is loaded or assigned yet. So even
			' a first assignment of Nothing marks the reference as assigned and blocks later raw
			' key edits.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' This side is cleared before the old parent's collection is told to remove
					' this object. If that removal sets this reference back to Nothing, the inner
					' call sees an equal, already assigned value and returns without looping.
					Me._MW_BaseGroupProjectType1.Entity = Nothing
					previousValue.BI_GroupProjectTypes.Remove(Me)
				End If
				' The new parent is stored before it is added to that parent's collection. An add
				' callback that assigns this reference again therefore finds the same object and
				' does nothing.
				Me._MW_BaseGroupProjectType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_GroupProjectTypes.Add(Me)
					' The raw key is copied from the new parent's ID, so a parent with ID 7 makes
					' MW_BaseGroupProjectType 7. Writing the field directly skips the key setter,
					' its exception, and a separate notification for the key column.
					Me._MW_BaseGroupProjectType = value.ID
				Else
					' Without a parent, the key becomes an empty Nullable(Of Short), which maps to
					' NULL in the column.
					Me._MW_BaseGroupProjectType = CType(Nothing,Nullable(Of Short))
				End If
				' Only one PropertyChanged is raised, under the reference's name, even though the
				' key column changed as well.
				Me.SendPropertyChanged("MW_BaseGroupProjectType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Add callback for TaskTemplates: points the child's BI_GroupProjectType1 at this object. The
	''' three pairs below do the same for their own child types.
	''' </summary>
	Private Sub attach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.BI_GroupProjectType1 = Me
	End Sub
	
	''' <summary>
	''' Remove callback: clears the TaskTemplate's reference so it no longer points at this object.
	''' </summary>
	Private Sub detach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.BI_GroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		Me.SendPropertyChanging
		entity.BI_GroupProjectType1 = Me
	End Sub
	
	Private Sub detach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		Me.SendPropertyChanging
		entity.BI_GroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
		Me.SendPropertyChanging
		entity.BI_GroupProjectType1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
		Me.SendPropertyChanging
		entity.BI_GroupProjectType1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
		Me.SendPropertyChanging
		entity.BI_GroupProjectType1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
		Me.SendPropertyChanging
		entity.BI_GroupProjectType1 = Nothing
	End Sub
End Class
#End Region
