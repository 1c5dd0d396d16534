' Maps the dbo.MemberCoreProfileTariff table to a LINQ to SQL entity with a database-generated
' integer key. Its other columns are from and end dates kept as text, an optional small-integer
' validation field, a description and three optional integer price values. It has no associations.
' Each property setter follows the same steps: it compares the incoming value with the stored one,
' and only on a difference raises PropertyChanging, stores the value and raises PropertyChanged
' with the property's name. A tracking DataContext relies on that order to capture the row's state
' before the edit.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreProfileTariff")>  _
Partial Public Class MemberCoreProfileTariff
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared args with an empty property name are used for every changing notification, so
	''' subscribers cannot tell from them which column is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _FromDate As String
	
	Private _EndDate As String
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _Description As String
	
	Private _PriceValue As System.Nullable(Of Integer)
	
	Private _FixValue As System.Nullable(Of Integer)
	
	Private _CompanyPriceValue As System.Nullable(Of Integer)
	
	''' <summary>
	''' No association fields exist here, so the constructor has nothing to set up beyond the base
	''' call.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' AutoSync.OnInsert with IsDbGenerated means the database assigns the ID and LINQ to SQL
	''' copies it back after insert. Before that the property reads 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the current ID again raises no events and marks nothing as changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The date is held as free text up to 250 characters. No parsing or ordering check against
	''' EndDate happens here, so any string, including Nothing, is accepted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NVarChar(250)")>  _
	Public Property FromDate() As String
		Get
			Return Me._FromDate
		End Get
		Set
			' The ordinal String.Equals check means a change in letter case counts as a new value
			' and raises events.
			If (String.Equals(Me._FromDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FromDate = value
				Me.SendPropertyChanged("FromDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NVarChar(250)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			' Nullable Equals treats Nothing and Nothing as equal but Nothing and 0 as different,
			' so clearing a stored 0 is reported as a change.
			If (Me._MW_Validation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PriceValue", DbType:="Int")>  _
	Public Property PriceValue() As System.Nullable(Of Integer)
		Get
			Return Me._PriceValue
		End Get
		Set
			' The same compare-then-notify steps apply to the three integer price columns. Any
			' Int32 value or Nothing is stored as given, and no range check is made.
			If (Me._PriceValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PriceValue = value
				Me.SendPropertyChanged("PriceValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FixValue", DbType:="Int")>  _
	Public Property FixValue() As System.Nullable(Of Integer)
		Get
			Return Me._FixValue
		End Get
		Set
			If (Me._FixValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FixValue = value
				Me.SendPropertyChanged("FixValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyPriceValue", DbType:="Int")>  _
	Public Property CompanyPriceValue() As System.Nullable(Of Integer)
		Get
			Return Me._CompanyPriceValue
		End Get
		Set
			If (Me._CompanyPriceValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CompanyPriceValue = value
				Me.SendPropertyChanged("CompanyPriceValue")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The guard skips building and raising the event when nothing has subscribed.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' A new args object carries the changed property's name, e.g. "PriceValue" after that
			' setter stores a different amount.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
