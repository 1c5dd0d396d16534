' Maps each row of dbo.BI_DashboardInfo to an object for LINQ to SQL; the entity has no
' associations, so the constructor has nothing to set up. Every setter follows one pattern:
' compare with the stored value, and only on a difference raise PropertyChanging, write the field,
' then raise PropertyChanged with the property's name. In this class the two Overridable Send
' methods are the only places the events are raised, so a subclass can hook every change there.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel



<Table(Name:="dbo.BI_DashboardInfo")>  _
Public Class BI_DashboardInfo
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' This instance is shared across all objects, and its empty name tells listeners only that
	''' this entity is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _MW_DashboardType As Nullable(Of Short)
	
	Private _Header As String
	
	Private _ValueHeader As Nullable(Of Integer)
	
	Private _PercentHeader As String
	
	Private _ValuePercent As Nullable(Of Decimal)
	
	Private _HeaderSQL As String
	
	Private _Pecent1SQL As String
	
	Private _Percent2SQL As String
	
	Private _UpdateDateTime As Nullable(Of Date)
	
	Private _IconName As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The database fills in this IDENTITY key; after SubmitChanges inserts the row,
	''' AutoSync.OnInsert writes the generated number back here.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	''' <summary>
	''' SmallInt maps to Short, so the column holds only -32768 to 32767, and Nullable allows a NULL
	''' column value.
	''' </summary>
	<Column(Storage:="_MW_DashboardType", DbType:="SmallInt")>  _
	Public Property MW_DashboardType() As Nullable(Of Short)
		Get
			Return Me._MW_DashboardType
		End Get
		Set
			If (Me._MW_DashboardType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_DashboardType = value
				Me.SendPropertyChanged("MW_DashboardType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Header", DbType:="NVarChar(250)")>  _
	Public Property Header() As String
		Get
			Return Me._Header
		End Get
		Set
			If (String.Equals(Me._Header, value) = false) Then
				Me.SendPropertyChanging
				Me._Header = value
				Me.SendPropertyChanged("Header")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ValueHeader", DbType:="Int")>  _
	Public Property ValueHeader() As Nullable(Of Integer)
		Get
			Return Me._ValueHeader
		End Get
		Set
			If (Me._ValueHeader.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ValueHeader = value
				Me.SendPropertyChanged("ValueHeader")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PercentHeader", DbType:="NVarChar(250)")>  _
	Public Property PercentHeader() As String
		Get
			Return Me._PercentHeader
		End Get
		Set
			If (String.Equals(Me._PercentHeader, value) = false) Then
				Me.SendPropertyChanging
				Me._PercentHeader = value
				Me.SendPropertyChanged("PercentHeader")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(18,2) keeps two decimal places, so SQL Server rounds on storage: 12.345 is saved and
	''' read back as 12.35.
	''' </summary>
	<Column(Storage:="_ValuePercent", DbType:="Decimal(18,2)")>  _
	Public Property ValuePercent() As Nullable(Of Decimal)
		Get
			Return Me._ValuePercent
		End Get
		Set
			If (Me._ValuePercent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ValuePercent = value
				Me.SendPropertyChanged("ValuePercent")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column holds text up to 500 characters, and this class only stores and returns the
	''' string.
	''' </summary>
	<Column(Storage:="_HeaderSQL", DbType:="NVarChar(500)")>  _
	Public Property HeaderSQL() As String
		Get
			Return Me._HeaderSQL
		End Get
		Set
			If (String.Equals(Me._HeaderSQL, value) = false) Then
				Me.SendPropertyChanging
				Me._HeaderSQL = value
				Me.SendPropertyChanged("HeaderSQL")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The Column attribute gives no Name, so LINQ to SQL uses the property name Pecent1SQL as the
	''' column name, and renaming the property changes the mapped column.
	''' </summary>
	<Column(Storage:="_Pecent1SQL", DbType:="NVarChar(500)")>  _
	Public Property Pecent1SQL() As String
		Get
			Return Me._Pecent1SQL
		End Get
		Set
			If (String.Equals(Me._Pecent1SQL, value) = false) Then
				Me.SendPropertyChanging
				Me._Pecent1SQL = value
				Me.SendPropertyChanged("Pecent1SQL")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Percent2SQL", DbType:="NVarChar(500)")>  _
	Public Property Percent2SQL() As String
		Get
			Return Me._Percent2SQL
		End Get
		Set
			If (String.Equals(Me._Percent2SQL, value) = false) Then
				Me.SendPropertyChanging
				Me._Percent2SQL = value
				Me.SendPropertyChanged("Percent2SQL")
			End If
		End Set
	End Property
	
	''' <summary>
	''' DbType Date holds no time of day, so the time part of a Date set here is dropped when saved
	''' and comes back as midnight.
	''' </summary>
	<Column(Storage:="_UpdateDateTime", DbType:="Date")>  _
	Public Property UpdateDateTime() As Nullable(Of Date)
		Get
			Return Me._UpdateDateTime
		End Get
		Set
			If (Me._UpdateDateTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._UpdateDateTime = value
				Me.SendPropertyChanged("UpdateDateTime")
			End If
		End Set
	End Property
	
	<Column(Storage:="_IconName", DbType:="NVarChar(50)")>  _
	Public Property IconName() As String
		Get
			Return Me._IconName
		End Get
		Set
			If (String.Equals(Me._IconName, value) = false) Then
				Me.SendPropertyChanging
				Me._IconName = value
				Me.SendPropertyChanged("IconName")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' This fires before the field changes so a tracker can snapshot the old values, and it is
		' skipped when no handler is attached.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		' A new args object is built on each call because, unlike the changing event, this one
		' carries the property name.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
