' Maps one table row for LINQ to SQL change tracking, where each column setter ignores writes of
' an equal value and otherwise brackets the store with SendPropertyChanging and
' SendPropertyChanged. The two foreign keys are each held twice: as a raw nullable key field and
' as an EntityRef to the parent entity. The reference setters keep the key field in step with the
' parent entity. The two child EntitySets call the attach and detach handlers at the end, which
' point each child back at this row. Order matters: once a reference is loaded or assigned, its
' scalar key setter throws, so later changes must go through the reference.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Data.Linq


''' <summary>
''' Maps one row of dbo.BI_StepEvvilinCoreSystemType. Every setter raises PropertyChanging before and
''' PropertyChanged after a real change, so the data context can record the edit.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_StepEvvilinCoreSystemType")>  _
Public Class BI_StepEvvilinCoreSystemType
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name is reused for every PropertyChanging
	''' raise, so no allocation happens per change, and listeners cannot learn from it which
	''' property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Identity value filled by the database; AutoSync.OnInsert copies it back after the insert, so
	''' a new row holds the Decimal default 0 until then.
	''' </summary>
	Private _ID As Decimal
	
	Private _Description As String
	
	Private _EntityCode As String
	
	''' <summary>
	''' Raw key of the EvvilinCoreSystem relation; _EvvilinCoreSystem1 holds the same relation as an
	''' entity, and the EvvilinCoreSystem1 setter rewrites this field to match it.
	''' </summary>
	Private _EvvilinCoreSystem As Global.System.Nullable(Of Decimal)
	
	Private _StepNumber As Global.System.Nullable(Of Integer)
	
	Private _Modifier As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' Mapped to a fixed-length NChar(10) column, so SQL Server pads a shorter stored string with
	''' trailing spaces when it is read back.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As Global.System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_GasReportBranchType As Global.System.Nullable(Of Short)
	
	Private _FormEvvilinCoreSystems As EntitySet(Of FormEvvilinCoreSystem)
	
	Private _GasRequestCores As EntitySet(Of GasRequestCore)
	
	Private _MW_GasReportBranchType1 As EntityRef(Of MW_GasReportBranchType)
	
	Private _EvvilinCoreSystem1 As EntityRef(Of EvvilinCoreSystem)
	
	Public Sub New()
		MyBase.New
		' The callbacks make adding a child to or removing it from either set run attach_ or
		' detach_ below, which keeps the child's back-reference in step.
		Me._FormEvvilinCoreSystems = New EntitySet(Of FormEvvilinCoreSystem)(AddressOf Me.attach_FormEvvilinCoreSystems, AddressOf Me.detach_FormEvvilinCoreSystems)
		Me._GasRequestCores = New EntitySet(Of GasRequestCore)(AddressOf Me.attach_GasRequestCores, AddressOf Me.detach_GasRequestCores)
		' A default EntityRef has neither a loaded nor an assigned value, so the scalar key
		' setters stay usable until a reference is loaded or assigned.
		Me._MW_GasReportBranchType1 = CType(Nothing,EntityRef(Of MW_GasReportBranchType))
		Me._EvvilinCoreSystem1 = CType(Nothing,EntityRef(Of EvvilinCoreSystem))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' An equal value returns without raising events, so the context does not record
			' unchanged writes as edits.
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
			' The shared String.Equals accepts Nothing on either side and compares ordinally:
			' Nothing to Nothing is no change, but Nothing to an empty string, or "abc" to "ABC",
			' counts as a change.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EvvilinCoreSystem", DbType:="Decimal(36,0)")>  _
	Public Property EvvilinCoreSystem() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._EvvilinCoreSystem
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, but Nothing and 0 as different,
			' so clearing a key of 0 is a change.
			If (Me._EvvilinCoreSystem.Equals(value) = false) Then
				' Once the EvvilinCoreSystem1 reference is loaded or assigned, this key can only
				' change through that reference, and setting it here throws.
				If Me._EvvilinCoreSystem1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._EvvilinCoreSystem = value
				Me.SendPropertyChanged("EvvilinCoreSystem")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StepNumber", DbType:="Int")>  _
	Public Property StepNumber() As Global.System.Nullable(Of Integer)
		Get
			Return Me._StepNumber
		End Get
		Set
			If (Me._StepNumber.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._StepNumber = value
				Me.SendPropertyChanged("StepNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Global.System.Nullable(Of Integer)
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
	Public Property Creator() As Global.System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasReportBranchType", DbType:="SmallInt")>  _
	Public Property MW_GasReportBranchType() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_GasReportBranchType
		End Get
		Set
			If (Me._MW_GasReportBranchType.Equals(value) = false) Then
				' Same rule as EvvilinCoreSystem: after MW_GasReportBranchType1 is loaded or
				' assigned, change the branch type through that reference.
				If Me._MW_GasReportBranchType1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_GasReportBranchType = value
				Me.SendPropertyChanged("MW_GasReportBranchType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds the child rows whose BI_StepEvvilinCoreSystemType column equals this row's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_StepEvvilinCoreSystemType_FormEvvilinCoreSystem", Storage:="_FormEvvilinCoreSystems", ThisKey:="ID", OtherKey:="BI_StepEvvilinCoreSystemType")>  _
	Public Property FormEvvilinCoreSystems() As EntitySet(Of FormEvvilinCoreSystem)
		Get
			Return Me._FormEvvilinCoreSystems
		End Get
		Set
			' Assign copies the given items into the existing set rather than replacing the set
			' object, so the attach and detach callbacks stay wired.
			Me._FormEvvilinCoreSystems.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_StepEvvilinCoreSystemType_GasRequestCore", Storage:="_GasRequestCores", ThisKey:="ID", OtherKey:="BI_StepEvvilinCoreSystemType")>  _
	Public Property GasRequestCores() As EntitySet(Of GasRequestCore)
		Get
			Return Me._GasRequestCores
		End Get
		Set
			Me._GasRequestCores.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasReportBranchType_BI_StepEvvilinCoreSystemType", Storage:="_MW_GasReportBranchType1", ThisKey:="MW_GasReportBranchType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_GasReportBranchType1() As MW_GasReportBranchType
		Get
			Return Me._MW_GasReportBranchType1.Entity
		End Get
		Set
			Dim previousValue As MW_GasReportBranchType = Me._MW_GasReportBranchType1.Entity
			' The second test lets the first assignment through even when the value equals the
			' current entity, for example Nothing on a fresh row, so that the reference becomes
			' assigned and the scalar setter then refuses changes.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_GasReportBranchType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The old parent is unlinked on both sides, with the reference cleared and
					' this row removed from its collection, before the new parent is set.
					Me._MW_GasReportBranchType1.Entity = Nothing
					previousValue.BI_StepEvvilinCoreSystemTypes.Remove(Me)
				End If
				Me._MW_GasReportBranchType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_StepEvvilinCoreSystemTypes.Add(Me)
					' The key field is written directly, which skips the throwing scalar setter
					' and its events. For example, a parent with ID 3 makes MW_GasReportBranchType
					' 3, and Nothing clears it. Only one PropertyChanged is raised, for
					' MW_GasReportBranchType1.
					Me._MW_GasReportBranchType = value.ID
				Else
					Me._MW_GasReportBranchType = CType(Nothing, Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_GasReportBranchType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="EvvilinCoreSystem_BI_StepEvvilinCoreSystemType", Storage:="_EvvilinCoreSystem1", ThisKey:="EvvilinCoreSystem", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property EvvilinCoreSystem1() As EvvilinCoreSystem
		Get
			Return Me._EvvilinCoreSystem1.Entity
		End Get
		Set
			' Same order and rules as MW_GasReportBranchType1, applied to the EvvilinCoreSystem key.
			Dim previousValue As EvvilinCoreSystem = Me._EvvilinCoreSystem1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._EvvilinCoreSystem1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._EvvilinCoreSystem1.Entity = Nothing
					previousValue.BI_StepEvvilinCoreSystemTypes.Remove(Me)
				End If
				Me._EvvilinCoreSystem1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_StepEvvilinCoreSystemTypes.Add(Me)
					' As above, the key is copied from the parent's ID, or cleared when value is
					' Nothing, without calling the EvvilinCoreSystem setter.
					Me._EvvilinCoreSystem = value.ID
				Else
					Me._EvvilinCoreSystem = CType(Nothing, Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("EvvilinCoreSystem1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a subclass can add its own handling around the notification that every
	''' setter and callback sends before a change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		' Unlike the changing event, this allocates new args carrying the changed property's name.
		RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
	
	''' <summary>
	''' Called by _FormEvvilinCoreSystems when a child is added; it marks this row as changing, then
	''' points the child's BI_StepEvvilinCoreSystemType1 reference at this row.
	''' </summary>
	Private Sub attach_FormEvvilinCoreSystems(ByVal entity As FormEvvilinCoreSystem)
		Me.SendPropertyChanging
		entity.BI_StepEvvilinCoreSystemType1 = Me
	End Sub
	
	''' <summary>
	''' Called when a child is removed from the set; it clears the child's reference to this row.
	''' </summary>
	Private Sub detach_FormEvvilinCoreSystems(ByVal entity As FormEvvilinCoreSystem)
		Me.SendPropertyChanging
		entity.BI_StepEvvilinCoreSystemType1 = Nothing
	End Sub
	
	''' <summary>
	''' Same role as attach_FormEvvilinCoreSystems, for the _GasRequestCores set.
	''' </summary>
	Private Sub attach_GasRequestCores(ByVal entity As GasRequestCore)
		Me.SendPropertyChanging
		entity.BI_StepEvvilinCoreSystemType1 = Me
	End Sub
	
	''' <summary>
	''' Same role as detach_FormEvvilinCoreSystems, for the _GasRequestCores set.
	''' </summary>
	Private Sub detach_GasRequestCores(ByVal entity As GasRequestCore)
		Me.SendPropertyChanging
		entity.BI_StepEvvilinCoreSystemType1 = Nothing
	End Sub
End Class
