' Maps one row of a LINQ to SQL table whose database-generated decimal key is referenced by three
' child tables, each exposed as an EntitySet. Each scalar setter ignores equal values. Otherwise
' it raises PropertyChanging before writing the field and PropertyChanged after, which lets a
' tracking DataContext capture original values. The constructor wires each EntitySet to a pair of
' private callbacks. Adding or removing a child through a collection therefore updates that
' child's reference to this row and raises PropertyChanging on this row.
Option Strict On
Option Explicit On


Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Maps one row of dbo.EvvilinCoreSystem and owns three child collections whose rows point back
''' here through their EvvilinCoreSystem column holding this ID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.EvvilinCoreSystem")>  _
Public Class EvvilinCoreSystem
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One instance is shared by every raise of PropertyChanging, so no object is allocated per
	''' change. Its empty property name tells listeners only that the row is about to change, not
	''' which member.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _MW_EvvilinCoreSystemType As System.Nullable(Of Short)
	
	Private _FormEvvilinCoreSystems As EntitySet(Of FormEvvilinCoreSystem)
	
	Private _SysBaseInformations As EntitySet(Of SysBaseInformation)
	
	Private _BI_StepEvvilinCoreSystemTypes As EntitySet(Of BI_StepEvvilinCoreSystemType)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New
		' The attach and detach callbacks keep both sides linked: adding a child points its
		' EvvilinCoreSystem1 back here, and removing it clears that reference.
		Me._FormEvvilinCoreSystems = New EntitySet(Of FormEvvilinCoreSystem)(AddressOf Me.attach_FormEvvilinCoreSystems, AddressOf Me.detach_FormEvvilinCoreSystems)
		Me._SysBaseInformations = New EntitySet(Of SysBaseInformation)(AddressOf Me.attach_SysBaseInformations, AddressOf Me.detach_SysBaseInformations)
		Me._BI_StepEvvilinCoreSystemTypes = New EntitySet(Of BI_StepEvvilinCoreSystemType)(AddressOf Me.attach_BI_StepEvvilinCoreSystemTypes, AddressOf Me.detach_BI_StepEvvilinCoreSystemTypes)
	End Sub
	
	''' <summary>
	''' The database fills this identity column on insert and AutoSync.OnInsert reads the value
	''' back, so a new object holds Decimal's default of zero until it is inserted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Decimal equality compares numeric value, so setting 5.0 when 5 is stored counts as
			' no change and raises no events.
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
			' Shared String.Equals compares ordinally and accepts Nothing on either side. A
			' case-only edit such as "abc" to "ABC" therefore counts as a change, while Nothing to
			' Nothing does not.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_EvvilinCoreSystemType", DbType:="SmallInt")>  _
	Public Property MW_EvvilinCoreSystemType() As System.Nullable(Of Short)
		Get
			Return Me._MW_EvvilinCoreSystemType
		End Get
		Set
			' Nullable Equals treats two empty values as equal but an empty value and zero as
			' different, so going from Nothing to 0 raises both events.
			If (Me._MW_EvvilinCoreSystemType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_EvvilinCoreSystemType = value
				Me.SendPropertyChanged("MW_EvvilinCoreSystemType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="EvvilinCoreSystem_FormEvvilinCoreSystem", Storage:="_FormEvvilinCoreSystems", ThisKey:="ID", OtherKey:="EvvilinCoreSystem")>  _
	Public Property FormEvvilinCoreSystems() As EntitySet(Of FormEvvilinCoreSystem)
		Get
			Return Me._FormEvvilinCoreSystems
		End Get
		Set
			' Assign loads the given items into the existing set instead of replacing the field,
			' so the attach and detach callbacks wired in the constructor stay in place.
			Me._FormEvvilinCoreSystems.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="EvvilinCoreSystem_SysBaseInformation", Storage:="_SysBaseInformations", ThisKey:="ID", OtherKey:="EvvilinCoreSystem")>  _
	Public Property SysBaseInformations() As EntitySet(Of SysBaseInformation)
		Get
			Return Me._SysBaseInformations
		End Get
		Set
			Me._SysBaseInformations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="EvvilinCoreSystem_BI_StepEvvilinCoreSystemType", Storage:="_BI_StepEvvilinCoreSystemTypes", ThisKey:="ID", OtherKey:="EvvilinCoreSystem")>  _
	Public Property BI_StepEvvilinCoreSystemTypes() As EntitySet(Of BI_StepEvvilinCoreSystemType)
		Get
			Return Me._BI_StepEvvilinCoreSystemTypes
		End Get
		Set
			Me._BI_StepEvvilinCoreSystemTypes.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called before a field is written and from every collection callback, so listeners still see
	''' the old values when it fires.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called only after a scalar field has been written, with that property's name; the collection
	''' callbacks never call it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when a FormEvvilinCoreSystem joins FormEvvilinCoreSystems: PropertyChanging is raised
	''' on this row first, then the child's reference is pointed here.
	''' </summary>
	Private Sub attach_FormEvvilinCoreSystems(ByVal entity As FormEvvilinCoreSystem)
		Me.SendPropertyChanging
		entity.EvvilinCoreSystem1 = Me
	End Sub
	
	''' <summary>
	''' Runs when a child leaves the set; it only clears the child's reference and touches no key on
	''' this row.
	''' </summary>
	Private Sub detach_FormEvvilinCoreSystems(ByVal entity As FormEvvilinCoreSystem)
		Me.SendPropertyChanging
		entity.EvvilinCoreSystem1 = Nothing
	End Sub
	
	''' <summary>
	''' Same order as the form callbacks, for SysBaseInformation children.
	''' </summary>
	Private Sub attach_SysBaseInformations(ByVal entity As SysBaseInformation)
		Me.SendPropertyChanging
		entity.EvvilinCoreSystem1 = Me
	End Sub
	
	''' <summary>
	''' Clears the departing SysBaseInformation's reference after raising PropertyChanging here.
	''' </summary>
	Private Sub detach_SysBaseInformations(ByVal entity As SysBaseInformation)
		Me.SendPropertyChanging
		entity.EvvilinCoreSystem1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pairing for BI_StepEvvilinCoreSystemType children; all six callbacks raise
	''' PropertyChanging and then assign the child's reference.
	''' </summary>
	Private Sub attach_BI_StepEvvilinCoreSystemTypes(ByVal entity As BI_StepEvvilinCoreSystemType)
		Me.SendPropertyChanging
		entity.EvvilinCoreSystem1 = Me
	End Sub
	
	''' <summary>
	''' Clears the departing BI_StepEvvilinCoreSystemType's reference, mirroring the other two
	''' detach callbacks.
	''' </summary>
	Private Sub detach_BI_StepEvvilinCoreSystemTypes(ByVal entity As BI_StepEvvilinCoreSystemType)
		Me.SendPropertyChanging
		entity.EvvilinCoreSystem1 = Nothing
	End Sub
End Class
