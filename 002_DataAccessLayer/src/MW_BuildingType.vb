' Maps rows of the dbo.MW_BuildingType table to objects for LINQ to SQL, with two one-to-many
' child collections keyed by ID. Each column setter compares the old and new values. Only when
' they differ does it raise PropertyChanging before the write and PropertyChanged after it, which
' is how a DataContext learns of edits. The two EntitySet fields are built in the constructor with
' attach and detach callbacks, so adding or removing a child also sets or clears that child's
' MW_BuildingType1 back-reference.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_BuildingType")>  _
Public Class MW_BuildingType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every pending change, so listeners
	''' learn only that some column of this object is about to change, not which one.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _PercentOff As System.Nullable(Of Short)
	
	Private _GasRequestCores As EntitySet(Of GasRequestCore)
	
	Private _UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)
	
	Public Sub New()
		MyBase.New
		' The callbacks passed here run as items are added to or removed from the set, keeping
		' each child's reference to this object in step with the collection.
		Me._GasRequestCores = New EntitySet(Of GasRequestCore)(AddressOf Me.attach_GasRequestCores, AddressOf Me.detach_GasRequestCores)
		Me._UserApplicationGasModules = New EntitySet(Of UserApplicationGasModule)(AddressOf Me.attach_UserApplicationGasModules, AddressOf Me.detach_UserApplicationGasModules)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Setting the same key again raises no events, so reassigning a loaded value does not
			' mark the row as edited.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' Shared String.Equals treats two Nothing values as equal without throwing, but
			' Nothing and an empty string differ, so switching between them raises both events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentOff", DbType:="SmallInt")>  _
	Public Property PercentOff() As System.Nullable(Of Short)
		Get
			Return Me._PercentOff
		End Get
		Set
			' Nullable Equals treats two empty values as equal and otherwise compares the values:
			' Nothing to 10 raises the events, 10 to 10 does not.
			If (Me._PercentOff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentOff = value
				Me.SendPropertyChanged("PercentOff")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Joins this row's ID to the MW_BuildingType column of each GasRequestCore.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BuildingType_GasRequestCore", Storage:="_GasRequestCores", ThisKey:="ID", OtherKey:="MW_BuildingType")>  _
	Public Property GasRequestCores() As EntitySet(Of GasRequestCore)
		Get
			Return Me._GasRequestCores
		End Get
		Set
			' Assign replaces the set's contents with the given items instead of swapping the
			' field, so the callbacks wired in the constructor stay in force.
			Me._GasRequestCores.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BuildingType_UserApplicationGasModule", Storage:="_UserApplicationGasModules", ThisKey:="ID", OtherKey:="MW_BuildingType")>  _
	Public Property UserApplicationGasModules() As EntitySet(Of UserApplicationGasModule)
		Get
			Return Me._UserApplicationGasModules
		End Get
		Set
			Me._UserApplicationGasModules.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The event's backing field is Nothing until a handler is attached, so nothing is raised
		' without listeners.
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
	
	Private Sub attach_GasRequestCores(ByVal entity As GasRequestCore)
		' Signals a pending change on this object before the child's back-reference is pointed at
		' it.
		Me.SendPropertyChanging
		entity.MW_BuildingType1 = Me
	End Sub
	
	Private Sub detach_GasRequestCores(ByVal entity As GasRequestCore)
		Me.SendPropertyChanging
		' Mirrors the attach step: the same pending-change signal comes first, then the child's
		' back-reference is cleared.
		entity.MW_BuildingType1 = Nothing
	End Sub
	
	Private Sub attach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
		Me.SendPropertyChanging
		entity.MW_BuildingType1 = Me
	End Sub
	
	Private Sub detach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
		Me.SendPropertyChanging
		entity.MW_BuildingType1 = Nothing
	End Sub
End Class
