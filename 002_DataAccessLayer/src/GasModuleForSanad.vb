' Maps each row of the dbo.GasModuleForSanad table to an object that LINQ to SQL can load, track
' and save. Each of the three foreign keys is held twice: as a raw key field and as an EntityRef
' to the parent entity. The association setters keep the two in step and add or remove this row in
' the parent's GasModuleForSanads collection. Every setter raises PropertyChanging before writing
' and PropertyChanged after, so a tracking DataContext sees the old value before it is lost.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasModuleForSanad")>  _
Public Class GasModuleForSanad
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every PropertyChanging notification, so listeners learn that
	''' something is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCoreActivitySanad As Decimal
	
	Private _GasModule As Decimal
	
	Private _Amount As Global.System.Nullable(Of Long)
	
	Private _GasModuleLog As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' Each EntityRef holds the parent entity once it is loaded or assigned, and reports through
	''' HasLoadedOrAssignedValue whether that has happened yet.
	''' </summary>
	Private _GasModuleLog1 As EntityRef(Of GasModuleLog)
	
	Private _GasModule1 As EntityRef(Of GasModule)
	
	Private _MemberCoreActivitySanad1 As EntityRef(Of MemberCoreActivitySanad)
	
	Public Sub New()
		MyBase.New
		' Resets each reference to the default EntityRef, so a new object starts with
		' HasLoadedOrAssignedValue false on all three.
		Me._GasModuleLog1 = CType(Nothing,EntityRef(Of GasModuleLog))
		Me._GasModule1 = CType(Nothing,EntityRef(Of GasModule))
		Me._MemberCoreActivitySanad1 = CType(Nothing,EntityRef(Of MemberCoreActivitySanad))
	End Sub
	
	''' <summary>
	''' The database generates this key, and AutoSync copies it back into _ID on insert, so a new
	''' object reads 0 until its changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property MemberCoreActivitySanad() As Decimal
		Get
			Return Me._MemberCoreActivitySanad
		End Get
		Set
			If ((Me._MemberCoreActivitySanad = value)  _
						= false) Then
				' The raw key cannot change while the parent object is loaded or assigned, because
				' the two would disagree; in that state the change must go through
				' MemberCoreActivitySanad1.
				If Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreActivitySanad = value
				Me.SendPropertyChanged("MemberCoreActivitySanad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasModule", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property GasModule() As Decimal
		Get
			Return Me._GasModule
		End Get
		Set
			If ((Me._GasModule = value)  _
						= false) Then
				If Me._GasModule1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._GasModule = value
				Me.SendPropertyChanged("GasModule")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Amount", DbType:="BigInt")>  _
	Public Property Amount() As Global.System.Nullable(Of Long)
		Get
			Return Me._Amount
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so assigning Nothing to an empty
			' Amount raises no events.
			If (Me._Amount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Amount = value
				Me.SendPropertyChanged("Amount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasModuleLog", DbType:="Decimal(36,0)")>  _
	Public Property GasModuleLog() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._GasModuleLog
		End Get
		Set
			If (Me._GasModuleLog.Equals(value) = false) Then
				If Me._GasModuleLog1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._GasModuleLog = value
				Me.SendPropertyChanged("GasModuleLog")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModuleLog_GasModuleForSanad", Storage:="_GasModuleLog1", ThisKey:="GasModuleLog", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasModuleLog1() As GasModuleLog
		Get
			Return Me._GasModuleLog1.Entity
		End Get
		Set
			Dim previousValue As GasModuleLog = Me._GasModuleLog1.Entity
			' Runs when the entity differs, or when the reference has never been loaded or
			' assigned; that second case lets assigning Nothing to a fresh object still mark the
			' reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasModuleLog1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before the removal. If the removal calls back into this
				' setter, the guard above then sees Nothing already assigned and does nothing.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._GasModuleLog1.Entity = Nothing
					previousValue.GasModuleForSanads.Remove(Me)
				End If
				Me._GasModuleLog1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasModuleForSanads.Add(Me)
					' The key field is written directly, without its own change events, so
					' GasModuleLog always equals the parent's ID; for example, a log with ID 42
					' sets it to 42.
					Me._GasModuleLog = value.ID
				Else
					' With no parent, the nullable key becomes Nothing, which is saved as NULL.
					Me._GasModuleLog = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("GasModuleLog1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModule_GasModuleForSanad", Storage:="_GasModule1", ThisKey:="GasModule", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasModule1() As GasModule
		Get
			Return Me._GasModule1.Entity
		End Get
		Set
			Dim previousValue As GasModule = Me._GasModule1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasModule1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._GasModule1.Entity = Nothing
					previousValue.GasModuleForSanads.Remove(Me)
				End If
				Me._GasModule1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasModuleForSanads.Add(Me)
					Me._GasModule = value.ID
				Else
					' A non-nullable Decimal cannot hold Nothing, so detaching the parent leaves
					' the key at 0 rather than NULL.
					Me._GasModule = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("GasModule1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Follows the same steps as GasModule1, here keeping MemberCoreActivitySanad and the parent's
	''' GasModuleForSanads collection in step.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_GasModuleForSanad", Storage:="_MemberCoreActivitySanad1", ThisKey:="MemberCoreActivitySanad", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreActivitySanad1() As MemberCoreActivitySanad
		Get
			Return Me._MemberCoreActivitySanad1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreActivitySanad = Me._MemberCoreActivitySanad1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreActivitySanad1.Entity = Nothing
					previousValue.GasModuleForSanads.Remove(Me)
				End If
				Me._MemberCoreActivitySanad1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasModuleForSanads.Add(Me)
					Me._MemberCoreActivitySanad = value.ID
				Else
					Me._MemberCoreActivitySanad = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("MemberCoreActivitySanad1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Reads the hidden event field so nothing is raised when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike PropertyChanging, passes the property name, and builds a new args object for each
	''' change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
