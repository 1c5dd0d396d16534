' Maps each row of the dbo.BI_GasPipeType table to an object through LINQ to SQL attributes, with
' one primary key and six scalar columns. It also exposes five one-to-many child collections, each
' matching this row's ID against a BI_GasPipeType column on the child. Every scalar setter raises
' PropertyChanging before writing its field and PropertyChanged after, so a tracking listener such
' as a DataContext sees the old and new state. Each collection's attach and detach callbacks keep
' the child's BI_GasPipeType1 back-reference in step with membership.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_GasPipeType")>  _
Public Class BI_GasPipeType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every changing notification,
	''' so no allocation happens per call, but listeners cannot tell which property is about to
	''' change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)
	
	Private _MW_GasTariffTypes As EntitySet(Of MW_GasTariffType)
	
	Private _GasModules As EntitySet(Of GasModule)
	
	Private _BI_GasUsageTypeTariffs As EntitySet(Of BI_GasUsageTypeTariff)
	
	Private _ESIGasLimitionPackageCoffs As EntitySet(Of ESIGasLimitionPackageCoff)
	
	''' <summary>
	''' Each EntitySet is built with its attach and detach delegates, so adding or removing a child
	''' updates that child's back-reference. The collection setters call Assign on these fields and
	''' rely on them being created here.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._UserApplicationGasModules = New EntitySet(Of UserApplicationGasModule)(AddressOf Me.attach_UserApplicationGasModules, AddressOf Me.detach_UserApplicationGasModules)
		Me._MW_GasTariffTypes = New EntitySet(Of MW_GasTariffType)(AddressOf Me.attach_MW_GasTariffTypes, AddressOf Me.detach_MW_GasTariffTypes)
		Me._GasModules = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
		Me._BI_GasUsageTypeTariffs = New EntitySet(Of BI_GasUsageTypeTariff)(AddressOf Me.attach_BI_GasUsageTypeTariffs, AddressOf Me.detach_BI_GasUsageTypeTariffs)
		Me._ESIGasLimitionPackageCoffs = New EntitySet(Of ESIGasLimitionPackageCoff)(AddressOf Me.attach_ESIGasLimitionPackageCoffs, AddressOf Me.detach_ESIGasLimitionPackageCoffs)
	End Sub
	
	''' <summary>
	''' The database generates the identity value. AutoSync.OnInsert copies the new key back into
	''' _ID after an insert, so before that a new object holds the Short default of 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Notifications fire only when the value actually differs, so assigning the current
			' value is a no-op. The order is changing, then the write, then changed.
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
			' The shared String.Equals accepts Nothing on either side, so Nothing to Nothing is no
			' change, while Nothing to an empty string counts as a change.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nullable.Equals treats two Nothing values as equal. For example, a current value of
			' Nothing and a new value of 5 compare unequal, so both events fire.
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column is fixed-length NChar(10) and holds text, not a date type. A shorter value read
	''' back from SQL Server arrives space-padded, so comparing it with the unpadded text reports a
	''' change.
	''' </summary>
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
	
	''' <summary>
	''' Loads the child rows whose BI_GasPipeType column equals this object's ID. The other four
	''' associations below follow the same key pairing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasPipeType_UserApplicationGasModule", Storage:="_UserApplicationGasModules", ThisKey:="ID", OtherKey:="BI_GasPipeType")>  _
	Public Property UserApplicationGasModules() As EntitySet(Of UserApplicationGasModule)
		Get
			Return Me._UserApplicationGasModules
		End Get
		Set
			' Assign replaces the contents of the existing set rather than the field itself. This
			' makes the attach and detach callbacks run for the items that are added and removed.
			Me._UserApplicationGasModules.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasPipeType_MW_GasTariffType", Storage:="_MW_GasTariffTypes", ThisKey:="ID", OtherKey:="BI_GasPipeType")>  _
	Public Property MW_GasTariffTypes() As EntitySet(Of MW_GasTariffType)
		Get
			Return Me._MW_GasTariffTypes
		End Get
		Set
			Me._MW_GasTariffTypes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasPipeType_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="BI_GasPipeType")>  _
	Public Property GasModules() As EntitySet(Of GasModule)
		Get
			Return Me._GasModules
		End Get
		Set
			Me._GasModules.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasPipeType_BI_GasUsageTypeTariff", Storage:="_BI_GasUsageTypeTariffs", ThisKey:="ID", OtherKey:="BI_GasPipeType")>  _
	Public Property BI_GasUsageTypeTariffs() As EntitySet(Of BI_GasUsageTypeTariff)
		Get
			Return Me._BI_GasUsageTypeTariffs
		End Get
		Set
			Me._BI_GasUsageTypeTariffs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasPipeType_ESIGasLimitionPackageCoff", Storage:="_ESIGasLimitionPackageCoffs", ThisKey:="ID", OtherKey:="BI_GasPipeType")>  _
	Public Property ESIGasLimitionPackageCoffs() As EntitySet(Of ESIGasLimitionPackageCoff)
		Get
			Return Me._ESIGasLimitionPackageCoffs
		End Get
		Set
			Me._ESIGasLimitionPackageCoffs.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The event is raised only when a handler is subscribed. Subclasses can override this method
	''' to change how notification happens.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, each call builds new arguments that carry the name of the changed
	''' property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' EntitySet calls this method when an entity joins the collection. It signals a pending change
	''' on this parent, then points the child's back-reference at this object.
	''' </summary>
	Private Sub attach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Me
	End Sub
	
	''' <summary>
	''' Runs when an entity leaves the collection. It clears the child's back-reference to Nothing,
	''' which mirrors the attach callback above.
	''' </summary>
	Private Sub detach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Nothing
	End Sub
	
	''' <summary>
	''' The remaining attach and detach pairs repeat the same two steps for their own child types:
	''' notify this parent first, then set or clear BI_GasPipeType1.
	''' </summary>
	Private Sub attach_MW_GasTariffTypes(ByVal entity As MW_GasTariffType)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Me
	End Sub
	
	Private Sub detach_MW_GasTariffTypes(ByVal entity As MW_GasTariffType)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Nothing
	End Sub
	
	Private Sub attach_GasModules(ByVal entity As GasModule)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Me
	End Sub
	
	Private Sub detach_GasModules(ByVal entity As GasModule)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Nothing
	End Sub
	
	Private Sub attach_BI_GasUsageTypeTariffs(ByVal entity As BI_GasUsageTypeTariff)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Me
	End Sub
	
	Private Sub detach_BI_GasUsageTypeTariffs(ByVal entity As BI_GasUsageTypeTariff)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Nothing
	End Sub
	
	Private Sub attach_ESIGasLimitionPackageCoffs(ByVal entity As ESIGasLimitionPackageCoff)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Me
	End Sub
	
	''' <summary>
	''' This is the last detach callback. Like the others, it raises PropertyChanging on the parent
	''' even though none of the parent's own columns change.
	''' </summary>
	Private Sub detach_ESIGasLimitionPackageCoffs(ByVal entity As ESIGasLimitionPackageCoff)
		Me.SendPropertyChanging
		entity.BI_GasPipeType1 = Nothing
	End Sub
End Class
