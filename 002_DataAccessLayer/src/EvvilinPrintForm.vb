' Maps one row of dbo.EvvilinPrintForm for LINQ to SQL, holding an identity key, two text columns
' and three nullable foreign-key columns. Each foreign key is stored twice: as a raw key field,
' and as an EntityRef to the related object whose ID it copies. The raw key setters refuse a new
' value once the related object has been loaded or assigned, so a key change then goes through the
' object setter. The object setters detach this row from the old parent's EvvilinPrintForms,
' attach it to the new parent's, and copy that parent's ID into the key. Every setter compares
' first, then raises PropertyChanging before the write and PropertyChanged after it.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

''' <summary>
''' Maps one row of dbo.EvvilinPrintForm. The changing and changed events let LINQ to SQL track
''' edits, and let bound screens refresh.
''' </summary>
<Table(Name:="dbo.EvvilinPrintForm")> _
Public Class EvvilinPrintForm
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every changing notification, so listeners learn that the row is
	''' about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _BI_EvvilinFormType As Nullable(Of Integer)
	
	Private _UserFullName As String
	
	Private _DateAndTimePrint As String
	
	Private _MemberCore As Nullable(Of Decimal)
	
	Private _ProjectNID As Nullable(Of Decimal)
	
	Private _BI_EvvilinFormType1 As EntityRef(Of BI_EvvilinFormType)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		' EntityRef is a structure, so its default value holds no entity and reports no loaded or
		' assigned value until the row is read or a parent is set.
		Me._BI_EvvilinFormType1 = CType(Nothing,EntityRef(Of BI_EvvilinFormType))
		Me._ProjectNID1 = CType(Nothing,EntityRef(Of ProjectNID))
		Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
	End Sub
	
	''' <summary>
	''' The database generates this value on insert and AutoSync writes it back, so a new row's ID
	''' is filled in after submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the current value raises no events, so LINQ to SQL does not see a change.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EvvilinFormType", DbType:="Int")>  _
	Public Property BI_EvvilinFormType() As Nullable(Of Integer)
		Get
			Return Me._BI_EvvilinFormType
		End Get
		Set
			If (Me._BI_EvvilinFormType.Equals(value) = false) Then
				' Once the form type object is loaded or assigned, this key is owned by it.
				' Change it through BI_EvvilinFormType1, or the two would disagree.
				If Me._BI_EvvilinFormType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_EvvilinFormType = value
				Me.SendPropertyChanged("BI_EvvilinFormType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The shared String.Equals accepts Nothing on either side, but Nothing and an empty string
	''' still count as different.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(50)")>  _
	Public Property UserFullName() As String
		Get
			Return Me._UserFullName
		End Get
		Set
			If (String.Equals(Me._UserFullName, value) = false) Then
				Me.SendPropertyChanging
				Me._UserFullName = value
				Me.SendPropertyChanged("UserFullName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The print time is kept as text of up to 50 characters, and this class neither parses nor
	''' checks its format.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateAndTimePrint", DbType:="NVarChar(50)")>  _
	Public Property DateAndTimePrint() As String
		Get
			Return Me._DateAndTimePrint
		End Get
		Set
			If (String.Equals(Me._DateAndTimePrint, value) = false) Then
				Me.SendPropertyChanging
				Me._DateAndTimePrint = value
				Me.SendPropertyChanged("DateAndTimePrint")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' This has the same guard as BI_EvvilinFormType, tied to MemberCore1, so the key and
			' the loaded object cannot disagree.
			If (Me._MemberCore.Equals(value) = false) Then
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			' This has the same guard again, tied to ProjectNID1.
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EvvilinFormType_EvvilinPrintForm", Storage:="_BI_EvvilinFormType1", ThisKey:="BI_EvvilinFormType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_EvvilinFormType1() As BI_EvvilinFormType
		Get
			Return Me._BI_EvvilinFormType1.Entity
		End Get
		Set
			Dim previousValue As BI_EvvilinFormType = Me._BI_EvvilinFormType1.Entity
			' The setter does nothing only when the same object is assigned again after the
			' reference has been loaded or assigned, so even assigning Nothing to a never-touched
			' reference clears the key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_EvvilinFormType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
							= false) Then
					' Entity is emptied before the old parent drops this row, so anything that
					' reaches back into this setter during Remove finds no previous parent left to
					' detach.
					Me._BI_EvvilinFormType1.Entity = Nothing
					previousValue.EvvilinPrintForms.Remove(Me)
				End If
				' The new parent is set before Add, so the link already points at it while the
				' parent's collection changes.
				Me._BI_EvvilinFormType1.Entity = value
				If (value Is Nothing) Then
					' With no parent, the key becomes a null Int and the column is saved as NULL.
					Me._BI_EvvilinFormType = New Nullable(Of Integer)()
				Else
					value.EvvilinPrintForms.Add(Me)
					' The key follows the parent: assigning a parent whose ID is 7 sets
					' BI_EvvilinFormType to 7 without going through its guarded setter.
					Me._BI_EvvilinFormType = New Nullable(Of Integer)(value.ID)
				End If
				Me.SendPropertyChanged("BI_EvvilinFormType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_EvvilinPrintForm", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			' This follows the same detach, attach and copy-key steps as BI_EvvilinFormType1, with
			' ProjectNID as the key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.EvvilinPrintForms.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If (value Is Nothing) Then
					Me._ProjectNID = New Nullable(Of Decimal)()
				Else
					value.EvvilinPrintForms.Add(Me)
					' The key is copied from the parent, so assigning a project whose ID is 12
					' sets ProjectNID to 12.
					Me._ProjectNID = New Nullable(Of Decimal)(value.ID)
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_EvvilinPrintForm", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			' This follows the same steps again, with MemberCore as the key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.EvvilinPrintForms.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (value Is Nothing) Then
					Me._MemberCore = New Nullable(Of Decimal)()
				Else
					value.EvvilinPrintForms.Add(Me)
					' The key is copied from the parent, so clearing this object leaves MemberCore
					' null as well.
					Me._MemberCore = New Nullable(Of Decimal)(value.ID)
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The event is raised only when there are subscribers, and the hidden
		' PropertyChangingEvent field is Nothing otherwise.
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= true) Then
			' Unlike the changing event, each changed notification carries a fresh argument naming
			' the property, such as "ProjectNID1" after an object assignment.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
