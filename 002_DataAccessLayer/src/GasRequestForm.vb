' Maps a LINQ to SQL row that can belong to two parent rows. It holds each parent's decimal key as
' a nullable column and the parent object in an EntityRef. Key and reference are kept in step: the
' reference setters move this row between the parents' GasRequestForms collections and copy the
' parent's ID into the key field. The key setters refuse to run once the matching reference has
' been loaded or assigned. Every change is bracketed by PropertyChanging and PropertyChanged so a
' tracking DataContext can record it. The two unlimited-length text columns and the description
' are plain tracked strings.
Option Strict On
Option Explicit On


Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasRequestForm")>  _
Public Class GasRequestForm
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Reused for every PropertyChanging raise; the empty name tells listeners only that some
	''' member is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _GasRequestCore As System.Nullable(Of Decimal)
	
	Private _FormEvvilinCoreSystem As System.Nullable(Of Decimal)
	
	Private _JSONValData As String
	
	Private _JSONVal As String
	
	Private _Description As String
	
	Private _FormEvvilinCoreSystem1 As EntityRef(Of FormEvvilinCoreSystem)
	
	Private _GasRequestCore1 As EntityRef(Of GasRequestCore)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New
		' New references start with no loaded or assigned value, so both key setters stay usable
		' until a parent is read or assigned.
		Me._FormEvvilinCoreSystem1 = New EntityRef(Of FormEvvilinCoreSystem)
		Me._GasRequestCore1 = New EntityRef(Of GasRequestCore)
	End Sub
	
	''' <summary>
	''' Database-generated identity: zero on a new object until insert, when AutoSync.OnInsert reads
	''' the generated value back.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestCore", DbType:="Decimal(36,0)")>  _
	Public Property GasRequestCore() As System.Nullable(Of Decimal)
		Get
			Return Me._GasRequestCore
		End Get
		Set
			If (Me._GasRequestCore.Equals(value) = false) Then
				' Changing the raw key after the parent object is known would leave the two out of
				' step, so it throws. For example, after reading GasRequestCore1 for a row keyed
				' 5, setting this to 9 throws, while setting it to 5 again is skipped by the
				' equality check without throwing.
				If Me._GasRequestCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._GasRequestCore = value
				Me.SendPropertyChanged("GasRequestCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormEvvilinCoreSystem", DbType:="Decimal(36,0)")>  _
	Public Property FormEvvilinCoreSystem() As System.Nullable(Of Decimal)
		Get
			Return Me._FormEvvilinCoreSystem
		End Get
		Set
			If (Me._FormEvvilinCoreSystem.Equals(value) = false) Then
				' Same lock as GasRequestCore: after FormEvvilinCoreSystem1 is loaded or set,
				' change the link through that property.
				If Me._FormEvvilinCoreSystem1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._FormEvvilinCoreSystem = value
				Me.SendPropertyChanged("FormEvvilinCoreSystem")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX) gives these columns no length limit in the mapping, unlike the 250-character
	''' Description.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JSONValData", DbType:="NVarChar(MAX)")>  _
	Public Property JSONValData() As String
		Get
			Return Me._JSONValData
		End Get
		Set
			If (String.Equals(Me._JSONValData, value) = false) Then
				Me.SendPropertyChanging
				Me._JSONValData = value
				Me.SendPropertyChanged("JSONValData")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JSONVal", DbType:="NVarChar(MAX)")>  _
	Public Property JSONVal() As String
		Get
			Return Me._JSONVal
		End Get
		Set
			If (String.Equals(Me._JSONVal, value) = false) Then
				Me.SendPropertyChanging
				Me._JSONVal = value
				Me.SendPropertyChanged("JSONVal")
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="FormEvvilinCoreSystem_GasRequestForm", Storage:="_FormEvvilinCoreSystem1", ThisKey:="FormEvvilinCoreSystem", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property FormEvvilinCoreSystem1() As FormEvvilinCoreSystem
		Get
			Return Me._FormEvvilinCoreSystem1.Entity
		End Get
		Set
			Dim previousValue As FormEvvilinCoreSystem = Me._FormEvvilinCoreSystem1.Entity
			' Runs on a real change, or on the first assignment even of an equal value. Assigning
			' Nothing to a never-loaded reference therefore still marks it assigned and locks the
			' FormEvvilinCoreSystem key setter.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._FormEvvilinCoreSystem1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before removal, so if Remove calls back into this
					' setter with Nothing, previous and new values already match and that call
					' does nothing.
					Me._FormEvvilinCoreSystem1.Entity = Nothing
					previousValue.GasRequestForms.Remove(Me)
				End If
				Me._FormEvvilinCoreSystem1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Adding happens after the reference is set, so a call back into this setter
					' with the same parent finds nothing to change.
					value.GasRequestForms.Add(Me)
					' The key field is written directly, skipping the FormEvvilinCoreSystem setter
					' that would throw now; only FormEvvilinCoreSystem1 is reported as changed.
					Me._FormEvvilinCoreSystem = value.ID
				Else
					' Clearing the parent also clears the key, so the column is written as NULL on
					' the next save.
					Me._FormEvvilinCoreSystem = CType(Nothing,Decimal?)
				End If
				' Only the reference name is reported; a listener watching "FormEvvilinCoreSystem"
				' gets no PropertyChanged even though the key field changed.
				Me.SendPropertyChanged("FormEvvilinCoreSystem1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasRequestForm", Storage:="_GasRequestCore1", ThisKey:="GasRequestCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasRequestCore1() As GasRequestCore
		Get
			Return Me._GasRequestCore1.Entity
		End Get
		Set
			' For example, moving from a core with ID 5 to one with ID 9: PropertyChanging fires,
			' this row leaves the first core's GasRequestForms and joins the second's,
			' _GasRequestCore becomes 9, and PropertyChanged reports GasRequestCore1.
			Dim previousValue As GasRequestCore = Me._GasRequestCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasRequestCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._GasRequestCore1.Entity = Nothing
					previousValue.GasRequestForms.Remove(Me)
				End If
				Me._GasRequestCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasRequestForms.Add(Me)
					' Copies whatever ID the parent holds at this moment, bypassing the
					' GasRequestCore setter that would throw now that the reference is assigned.
					Me._GasRequestCore = value.ID
				Else
					Me._GasRequestCore = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("GasRequestCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called before every field or reference write so listeners can read the old values.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the write, naming the property set; reference setters name the reference, not
	''' its key.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
