' Maps one row of dbo.SmsSend for a LINQ to SQL DataContext as a flat record with no links to
' other tables. Each setter compares the new value with the stored one and acts only when they
' differ. It then raises PropertyChanging, stores the value and raises PropertyChanged with the
' property name. This lets the DataContext capture the row's state before the first edit and later
' find which rows need an update. Dates and times are held as text columns rather than date types.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SmsSend")>  _
Public Class SmsSend
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance, since PropertyChanging here never names a property and one
	''' argument object is enough.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private Fields"
	Private _ID As Decimal
	
	Private _Mobile As String
	
	Private _RecieverFullName As String
	
	Private _SanadDate As String
	
	Private _Time As String
	
	Private _SmsBody As String
	
	Private _SentDate As String
	
	Private _SentTime As String
	
	Private _CreatedDate As String
	
	Private _ModifiedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _ErrCode As String
	
	#End Region
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Decimal(36,0) identity filled by the database; after insert, AutoSync.OnInsert copies the
	''' generated number back into this field.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' The <> test compares decimal values, so assigning 5.0 over 5 is treated as no change
			' and raises no events.
			If (Me._ID <> value) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mobile", DbType:="NVarChar(50)")>  _
	Public Property Mobile() As String
		Get
			Return Me._Mobile
		End Get
		Set
			' Nothing and an empty string compare as different here; the 50-character column limit
			' is left for the database to enforce on write.
			If (String.Equals(Me._Mobile, value) = false) Then
				Me.SendPropertyChanging
				Me._Mobile = value
				Me.SendPropertyChanged("Mobile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RecieverFullName", DbType:="NVarChar(250)")>  _
	Public Property RecieverFullName() As String
		Get
			Return Me._RecieverFullName
		End Get
		Set
			If (String.Equals(Me._RecieverFullName, value) = false) Then
				Me.SendPropertyChanging
				Me._RecieverFullName = value
				Me.SendPropertyChanged("RecieverFullName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Fixed-length NChar(10): text shorter than 10 characters returns from the database padded
	''' with spaces, so a later assignment of the same unpadded text raises the change events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadDate", DbType:="NChar(10)")>  _
	Public Property SanadDate() As String
		Get
			Return Me._SanadDate
		End Get
		Set
			If (String.Equals(Me._SanadDate, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadDate = value
				Me.SendPropertyChanged("SanadDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Time", DbType:="NChar(10)")>  _
	Public Property Time() As String
		Get
			Return Me._Time
		End Get
		Set
			If (String.Equals(Me._Time, value) = false) Then
				Me.SendPropertyChanging
				Me._Time = value
				Me.SendPropertyChanged("Time")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Up to 500 characters in the column; longer text is not rejected by this setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmsBody", DbType:="NVarChar(500)")>  _
	Public Property SmsBody() As String
		Get
			Return Me._SmsBody
		End Get
		Set
			If (String.Equals(Me._SmsBody, value) = false) Then
				Me.SendPropertyChanging
				Me._SmsBody = value
				Me.SendPropertyChanged("SmsBody")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A new object leaves this Nothing, so the column is written as NULL until a value is
	''' assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SentDate", DbType:="NChar(10)")>  _
	Public Property SentDate() As String
		Get
			Return Me._SentDate
		End Get
		Set
			If (String.Equals(Me._SentDate, value) = false) Then
				Me.SendPropertyChanging
				Me._SentDate = value
				Me.SendPropertyChanged("SentDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SentTime", DbType:="NChar(10)")>  _
	Public Property SentTime() As String
		Get
			Return Me._SentTime
		End Get
		Set
			If (String.Equals(Me._SentTime, value) = false) Then
				Me.SendPropertyChanging
				Me._SentTime = value
				Me.SendPropertyChanged("SentTime")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Two empty nullables are equal, so clearing an already-empty Modifier raises nothing.
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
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
	
	''' <summary>
	''' Stored as text up to 50 characters, with the same Nothing-versus-empty distinction as the
	''' other string columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrCode", DbType:="NVarChar(50)")>  _
	Public Property ErrCode() As String
		Get
			Return Me._ErrCode
		End Get
		Set
			If (String.Equals(Me._ErrCode, value) = false) Then
				Me.SendPropertyChanging
				Me._ErrCode = value
				Me.SendPropertyChanged("ErrCode")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Fires before each stored change and only when a handler is attached, which gives the change
	''' tracker a chance to record the original values.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A fresh argument object carries the changed property's name to listeners after the value is
	''' stored.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
