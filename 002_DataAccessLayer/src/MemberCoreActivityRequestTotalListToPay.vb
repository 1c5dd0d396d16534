' Maps a pay-list table row to a LINQ to SQL entity. The row has a database-generated decimal key,
' an optional request number, an optional integer key into BI_MemberCoreToPay, two text
' confirmation fields and an optional 64-bit value. The integer column BI_MemberCoreToPay and the
' BI_MemberCoreToPay1 reference are two views of one link. Setting the reference rewrites the
' column and moves this row between the parents' MemberCoreActivityRequestTotalListToPays
' collections. Setting the column directly is refused once the reference has been loaded or
' assigned. Every setter compares first and raises changing and changed notifications only around
' a real change.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityRequestTotalListToPay")>  _
Partial Public Class MemberCoreActivityRequestTotalListToPay
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared args with an empty name are reused, because the changing notification does not say
	''' which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
	
	Private _BI_MemberCoreToPay As System.Nullable(Of Integer)
	
	Private _ConfirmDateTime As String
	
	Private _UserConfirmDateTime As String
	
	Private _MemberCoreValueToPay As System.Nullable(Of Long)
	
	Private _BI_MemberCoreToPay1 As EntityRef(Of BI_MemberCoreToPay)
	
	Public Sub New()
		MyBase.New
		' A fresh EntityRef has no loaded or assigned value, so the raw key column can still be
		' set until the reference is first read from the database or assigned.
		Me._BI_MemberCoreToPay1 = New EntityRef(Of BI_MemberCoreToPay)()
	End Sub
	
	''' <summary>
	''' Identity column: AutoSync.OnInsert makes LINQ to SQL copy the generated value back into _ID
	''' after insert, so a new row reports 0 until its changes are submitted.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreActivityRequest
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal but Nothing and 0 as different,
			' so clearing a stored 0 raises events.
			If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCoreActivityRequest = value
				Me.SendPropertyChanged("MemberCoreActivityRequest")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberCoreToPay", DbType:="Int")>  _
	Public Property BI_MemberCoreToPay() As System.Nullable(Of Integer)
		Get
			Return Me._BI_MemberCoreToPay
		End Get
		Set
			If (Me._BI_MemberCoreToPay.Equals(value) = false) Then
				' When the reference already holds an entity, changing only the key would make the
				' column and the entity disagree, so the setter throws. For example, with parent 5
				' loaded, setting 7 throws, and the link must be changed through
				' BI_MemberCoreToPay1 instead.
				If Me._BI_MemberCoreToPay1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_MemberCoreToPay = value
				Me.SendPropertyChanged("BI_MemberCoreToPay")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDateTime", DbType:="NVarChar(250)")>  _
	Public Property ConfirmDateTime() As String
		Get
			Return Me._ConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._ConfirmDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._ConfirmDateTime = value
				Me.SendPropertyChanged("ConfirmDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmDateTime", DbType:="NVarChar(250)")>  _
	Public Property UserConfirmDateTime() As String
		Get
			Return Me._UserConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._UserConfirmDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._UserConfirmDateTime = value
				Me.SendPropertyChanged("UserConfirmDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreValueToPay", DbType:="BigInt")>  _
	Public Property MemberCoreValueToPay() As System.Nullable(Of Long)
		Get
			Return Me._MemberCoreValueToPay
		End Get
		Set
			If (Me._MemberCoreValueToPay.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCoreValueToPay = value
				Me.SendPropertyChanged("MemberCoreValueToPay")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCoreToPay_MemberCoreActivityRequestTotalListToPay", Storage:="_BI_MemberCoreToPay1", ThisKey:="BI_MemberCoreToPay", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_MemberCoreToPay1() As BI_MemberCoreToPay
		Get
			Return Me._BI_MemberCoreToPay1.Entity
		End Get
		Set
			Dim previousValue As BI_MemberCoreToPay = Me._BI_MemberCoreToPay1.Entity
			' The OrElse lets a first assignment through even when it equals the current Entity.
			' For example, assigning Nothing to a never-loaded reference still marks it as
			' assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_MemberCoreToPay1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' Entity is cleared before Remove. If Remove calls back into this setter with
					' Nothing, the setter finds previousValue Nothing, an equal value and an
					' assigned reference, and does nothing instead of recursing.
					Me._BI_MemberCoreToPay1.Entity = Nothing
					previousValue.MemberCoreActivityRequestTotalListToPays.Remove(Me)
				End If
				Me._BI_MemberCoreToPay1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityRequestTotalListToPays.Add(Me)
					' The field is written directly because the BI_MemberCoreToPay setter would
					' now throw. For example, a parent with ID 42 stores 42, and clearing the
					' parent stores Nothing, with no separate notification for the column.
					Me._BI_MemberCoreToPay = value.ID
				Else
					Me._BI_MemberCoreToPay = Nothing
				End If
				Me.SendPropertyChanged("BI_MemberCoreToPay1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' Each changed notification carries the property name, so bound listeners can refresh
			' just that member.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
