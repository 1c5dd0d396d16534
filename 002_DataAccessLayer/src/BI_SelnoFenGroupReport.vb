' Each setter raises PropertyChanging before writing its field and PropertyChanged after, and only
' when the new value differs, so a DataContext can record edits for SubmitChanges.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel



''' <summary>
''' Maps to dbo.BI_SelnoFenGroupReport, a plain table with no associations.
''' </summary>
<Table(Name:="dbo.BI_SelnoFenGroupReport")>  _
Public Class BI_SelnoFenGroupReport
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty name serves every changing notification.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The database generates this value, so a new object holds 0 until an insert syncs the
	''' identity value back.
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
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	
	''' <summary>
	''' Unlike the string EntityCode on BI_Country, this column is a nullable Int, so code that
	''' compares the two needs a conversion.
	''' </summary>
	<Column(Storage:="_EntityCode", DbType:="Int")>  _
	Public Property EntityCode() As Nullable(Of Integer)
		Get
			Return Me._EntityCode
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so clearing an already empty
			' code raises no events.
			If (Me._EntityCode.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
