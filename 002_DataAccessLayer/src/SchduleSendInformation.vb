''' <summary>
''' Maps rows of dbo.SchduleSendInformation to objects for LINQ to SQL, holding a description, a
''' date range, a day count, capacities, audit fields and begin and end times. Setters raise
''' PropertyChanging and PropertyChanged only when the value really changes, so a DataContext can
''' track edits. The row is the parent of a SendInformationSchdule collection whose attach and
''' detach callbacks point each child back at this object. It is also a child of MW_Validation
''' through a SmallInt key paired with an EntityRef; the association setter keeps the key and the
''' parent's SchduleSendInformations collection aligned, and a direct key write after the reference
''' is loaded throws.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SchduleSendInformation")> _
Public Class SchduleSendInformation
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' One shared empty-name instance serves every PropertyChanging raise, so listeners learn only
	''' that something is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	''' <summary>
	''' Identity assigned by the database; 0 until insert, then copied back by AutoSync.OnInsert.
	''' </summary>
	Private _ID As Integer

	Private _Description As String

	''' <summary>
	''' Each bound of the range is stored twice, as text here and as a DateTime in the Eng field; no
	''' setter converts between them, so callers must keep both in step.
	''' </summary>
	Private _FromDate As String

	Private _EngFromDate As System.Nullable(Of Date)

	Private _EndDate As String

	Private _EngEndDate As System.Nullable(Of Date)

	Private _CountDay As System.Nullable(Of Integer)

	Private _Capacity As System.Nullable(Of Integer)

	''' <summary>
	''' NChar(10) is fixed width, so the database pads shorter strings with spaces and a value read
	''' back can differ from the one written.
	''' </summary>
	Private _CreatedDate As String

	Private _Creator As System.Nullable(Of Integer)

	Private _ModifiedDate As String

	Private _Modifier As System.Nullable(Of Integer)

	''' <summary>
	''' Required key of the MW_Validation parent; it starts at 0 and is overwritten by the
	''' MW_Validation1 setter.
	''' </summary>
	Private _MW_Validation As Short

	Private _AqCapacity As System.Nullable(Of Integer)

	Private _BeginTime As String

	Private _EndTime As String

	''' <summary>
	''' Child rows whose SchduleSendInformation column holds this row's ID.
	''' </summary>
	Private _SendInformationSchdules As System.Data.Linq.EntitySet(Of SendInformationSchdule)

	Private _MW_Validation1 As System.Data.Linq.EntityRef(Of MW_Validation)

	#Region "Extensibility Method Definitions"
	#End Region

	Public Sub New()
		MyBase.New
		' Passing the attach and detach callbacks makes adding or removing a child also update
		' that child's own reference to this parent.
		Me._SendInformationSchdules = New System.Data.Linq.EntitySet(Of SendInformationSchdule)(AddressOf Me.attach_SendInformationSchdules, AddressOf Me.detach_SendInformationSchdules)
		Me._MW_Validation1 = New System.Data.Linq.EntityRef(Of MW_Validation)()
	End Sub

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Equal values skip the events, so re-assigning the current ID does not mark the row
			' changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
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

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NVarChar(250)")> _
	Public Property FromDate() As String
		Get
			Return Me._FromDate
		End Get
		Set
			If (String.Equals(Me._FromDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FromDate = value
				Me.SendPropertyChanged("FromDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngFromDate", DbType:="DateTime")> _
	Public Property EngFromDate() As System.Nullable(Of Date)
		Get
			Return Me._EngFromDate
		End Get
		Set
			If (Me._EngFromDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EngFromDate = value
				Me.SendPropertyChanged("EngFromDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NVarChar(50)")> _
	Public Property EndDate() As String
		Get
			Return Me._EndDate
		End Get
		Set
			If (String.Equals(Me._EndDate, value) = false) Then
				Me.SendPropertyChanging
				Me._EndDate = value
				Me.SendPropertyChanged("EndDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngEndDate", DbType:="DateTime")> _
	Public Property EngEndDate() As System.Nullable(Of Date)
		Get
			Return Me._EngEndDate
		End Get
		Set
			If (Me._EngEndDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EngEndDate = value
				Me.SendPropertyChanged("EngEndDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountDay", DbType:="Int")> _
	Public Property CountDay() As System.Nullable(Of Integer)
		Get
			Return Me._CountDay
		End Get
		Set
			If (Me._CountDay.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CountDay = value
				Me.SendPropertyChanged("CountDay")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Capacity", DbType:="Int")> _
	Public Property Capacity() As System.Nullable(Of Integer)
		Get
			Return Me._Capacity
		End Get
		Set
			If (Me._Capacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Capacity = value
				Me.SendPropertyChanged("Capacity")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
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

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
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

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt NOT NULL")> _
	Public Property MW_Validation() As Short
		Get
			Return Me._MW_Validation
		End Get
		Set
			If ((Me._MW_Validation = value)  _
						= false) Then
				' Once the parent object is loaded or assigned, the key must change through
				' MW_Validation1; a direct write throws rather than leave key and object
				' disagreeing.
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property

	' ''' ظرفیت
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AqCapacity", DbType:="Int")> _
	Public Property AqCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._AqCapacity
		End Get
		Set
			' Nullable Equals counts Nothing versus a number as a change, so clearing a capacity
			' still raises both events.
			If (Me._AqCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._AqCapacity = value
				Me.SendPropertyChanged("AqCapacity")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BeginTime", DbType:="NVarChar(50)")> _
	Public Property BeginTime() As String
		Get
			Return Me._BeginTime
		End Get
		Set
			If (String.Equals(Me._BeginTime, value) = false) Then
				Me.SendPropertyChanging
				Me._BeginTime = value
				Me.SendPropertyChanged("BeginTime")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndTime", DbType:="NVarChar(50)")> _
	Public Property EndTime() As String
		Get
			Return Me._EndTime
		End Get
		Set
			If (String.Equals(Me._EndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._EndTime = value
				Me.SendPropertyChanged("EndTime")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SchduleSendInformation_SendInformationSchdule", Storage:="_SendInformationSchdules", ThisKey:="ID", OtherKey:="SchduleSendInformation")> _
	Public Property SendInformationSchdules() As System.Data.Linq.EntitySet(Of SendInformationSchdule)
		Get
			Return Me._SendInformationSchdules
		End Get
		Set
			' Assign moves the given children into the existing set instead of replacing it, so
			' the attach and detach callbacks run and the getter keeps returning the same
			' collection object.
			Me._SendInformationSchdules.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_SchduleSendInformation", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			' The body also runs while nothing is loaded or assigned, so the first assignment,
			' even of Nothing, always registers.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Entity is cleared before Remove, so a callback from the old parent that sets
				' this property to Nothing finds nothing to change and does not recurse.
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.SchduleSendInformations.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If (Not (value) Is Nothing) Then
					value.SchduleSendInformations.Add(Me)
					' Copies the parent's ID so the submitted key matches the linked object.
					Me._MW_Validation = value.ID
				Else
					' The column is NOT NULL, so clearing the link stores 0 rather than null.
					Me._MW_Validation = CType(Nothing,Short)
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property

	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Raised before each field write so a change tracker can capture original values first.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' Runs when a child is added to SendInformationSchdules; this parent is marked as changing,
	''' then the child's association is pointed at this object.
	''' </summary>
	Private Sub attach_SendInformationSchdules(ByVal entity As SendInformationSchdule)
		Me.SendPropertyChanging
		entity.SchduleSendInformation1 = Me
	End Sub

	''' <summary>
	''' Runs when a child leaves the collection and sets the child's association to Nothing, so that
	''' child no longer references this parent.
	''' </summary>
	Private Sub detach_SendInformationSchdules(ByVal entity As SendInformationSchdule)
		Me.SendPropertyChanging
		entity.SchduleSendInformation1 = Nothing
	End Sub
End Class
