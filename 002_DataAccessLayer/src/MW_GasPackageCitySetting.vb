' Maps rows of the dbo.MW_GasPackageCitySetting table to objects for LINQ to SQL. Each row holds
' two city integers plus creator and modifier values and their dates. Each setter raises
' PropertyChanging and PropertyChanged only when the new value differs, which is how a DataContext
' learns the row was edited. No associations are declared, so the constructor does nothing beyond
' the base call.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_GasPackageCitySetting")>  _
Public Class MW_GasPackageCitySetting
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _BI_City As Integer
	
	Private _Package_BI_City As Integer
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Integer
	
	Private _CreatedDate As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The database assigns ID as an identity. AutoSync OnInsert makes the DataContext read the new
	''' value back into this property after an insert, so a new object carries 0 until it is
	''' submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int NOT NULL")>  _
	Public Property BI_City() As Integer
		Get
			Return Me._BI_City
		End Get
		Set
			If ((Me._BI_City = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Package_BI_City", DbType:="Int NOT NULL")>  _
	Public Property Package_BI_City() As Integer
		Get
			Return Me._Package_BI_City
		End Get
		Set
			If ((Me._Package_BI_City = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Package_BI_City = value
				Me.SendPropertyChanged("Package_BI_City")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Modifier may be Nothing while Creator is required. Nullable Equals counts Nothing against
	''' Nothing as unchanged, so no events are raised.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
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
	
	''' <summary>
	''' Dates are kept as text in fixed-width NChar(10) columns, which SQL Server pads with spaces
	''' to 10 characters. A value read back may therefore end in spaces and compare unequal to the
	''' shorter string first set.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")>  _
	Public Property Creator() As Integer
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull False marks CreatedDate as required, unlike ModifiedDate, which may be Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			' The same empty-name argument object is reused for every column, so listeners cannot
			' tell which property is about to change.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' A new argument object is made on each call because it carries the name of the
			' changed property.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
