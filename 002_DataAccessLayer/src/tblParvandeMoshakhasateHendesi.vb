' Maps each row of dbo.tblParvandeMoshakhasateHendesi onto an object for LINQ to SQL. It is keyed
' by an integer ParvandeID and has fourteen named columns declared as nullable Int, plus the same
' fild1 to fild6 columns used by tblParvandeEnsheabat. Each setter compares the new value with its
' field. Only on a difference does it call SendPropertyChanging, store the value, and then call
' SendPropertyChanged with the property's name, in that fixed order. Loaded rows fill the Storage
' fields directly and raise no events.
Imports Persia

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblParvandeMoshakhasateHendesi")>  _
Public Class tblParvandeMoshakhasateHendesi
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name is reused for every changing
	''' notification. Handlers therefore cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' The key column has the same name and type as in tblParvandeEnsheabat, but nothing in this
	''' class links the two tables. Any pairing of rows is left to callers or the database.
	''' </summary>
	Private _ParvandeID As Integer
	
	''' <summary>
	''' Each of these fields starts as Nothing, so a new object sends NULL for every column it was
	''' never given.
	''' </summary>
	Private _PiadeKardan As System.Nullable(Of Integer)
	
	Private _ShibToli As System.Nullable(Of Integer)
	
	Private _BarKaf As System.Nullable(Of Integer)
	
	Private _ErtefaNogat As System.Nullable(Of Integer)
	
	Private _ErtefaTabagat As System.Nullable(Of Integer)
	
	Private _ErtefaParking As System.Nullable(Of Integer)
	
	Private _MehvarToli As System.Nullable(Of Integer)
	
	Private _Zavaya As System.Nullable(Of Integer)
	
	Private _ShibMohavate As System.Nullable(Of Integer)
	
	Private _MizanePishAmadegy As System.Nullable(Of Integer)
	
	Private _ErtefaAzad As System.Nullable(Of Integer)
	
	Private _SathHaiat As System.Nullable(Of Integer)
	
	Private _SathEshgal As System.Nullable(Of Integer)
	
	Private _Pakh As System.Nullable(Of Integer)
	
	Private _fild1 As String
	
	Private _fild2 As String
	
	Private _fild3 As String
	
	Private _fild4 As System.Nullable(Of Integer)
	
	Private _fild5 As System.Nullable(Of Integer)
	
	Private _fild6 As System.Nullable(Of Integer)

	''' <summary>
	''' LINQ to SQL needs this public parameterless constructor to build objects before filling
	''' their fields.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' Storage makes reads from the database write _ParvandeID directly, so loading a row does not
	''' mark it as modified.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ParvandeID() As Integer
		Get
			Return Me._ParvandeID
		End Get
		Set
			' Setting the same integer again raises nothing, so repeated assignments of one key
			' are free.
			If ((Me._ParvandeID = value)  _
						= false) Then
				' The tracker captures the original values on this call, so it has to run before
				' the field is overwritten.
				Me.SendPropertyChanging
				Me._ParvandeID = value
				Me.SendPropertyChanged("ParvandeID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PiadeKardan", DbType:="Int")>  _
	Public Property PiadeKardan() As System.Nullable(Of Integer)
		Get
			Return Me._PiadeKardan
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against any number as
			' different. Setting PiadeKardan to 0 when it holds Nothing raises both events, while
			' setting Nothing over Nothing does not.
			If (Me._PiadeKardan.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PiadeKardan = value
				' The string passed must equal the property name, because listeners use it to know
				' which value to reread.
				Me.SendPropertyChanged("PiadeKardan")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShibToli", DbType:="Int")>  _
	Public Property ShibToli() As System.Nullable(Of Integer)
		Get
			Return Me._ShibToli
		End Get
		Set
			If (Me._ShibToli.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ShibToli = value
				Me.SendPropertyChanged("ShibToli")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BarKaf", DbType:="Int")>  _
	Public Property BarKaf() As System.Nullable(Of Integer)
		Get
			Return Me._BarKaf
		End Get
		Set
			If (Me._BarKaf.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BarKaf = value
				Me.SendPropertyChanged("BarKaf")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErtefaNogat", DbType:="Int")>  _
	Public Property ErtefaNogat() As System.Nullable(Of Integer)
		Get
			Return Me._ErtefaNogat
		End Get
		Set
			If (Me._ErtefaNogat.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ErtefaNogat = value
				Me.SendPropertyChanged("ErtefaNogat")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErtefaTabagat", DbType:="Int")>  _
	Public Property ErtefaTabagat() As System.Nullable(Of Integer)
		Get
			Return Me._ErtefaTabagat
		End Get
		Set
			If (Me._ErtefaTabagat.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ErtefaTabagat = value
				Me.SendPropertyChanged("ErtefaTabagat")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErtefaParking", DbType:="Int")>  _
	Public Property ErtefaParking() As System.Nullable(Of Integer)
		Get
			Return Me._ErtefaParking
		End Get
		Set
			If (Me._ErtefaParking.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ErtefaParking = value
				Me.SendPropertyChanged("ErtefaParking")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MehvarToli", DbType:="Int")>  _
	Public Property MehvarToli() As System.Nullable(Of Integer)
		Get
			Return Me._MehvarToli
		End Get
		Set
			If (Me._MehvarToli.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MehvarToli = value
				Me.SendPropertyChanged("MehvarToli")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zavaya", DbType:="Int")>  _
	Public Property Zavaya() As System.Nullable(Of Integer)
		Get
			Return Me._Zavaya
		End Get
		Set
			If (Me._Zavaya.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Zavaya = value
				Me.SendPropertyChanged("Zavaya")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShibMohavate", DbType:="Int")>  _
	Public Property ShibMohavate() As System.Nullable(Of Integer)
		Get
			Return Me._ShibMohavate
		End Get
		Set
			If (Me._ShibMohavate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ShibMohavate = value
				Me.SendPropertyChanged("ShibMohavate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MizanePishAmadegy", DbType:="Int")>  _
	Public Property MizanePishAmadegy() As System.Nullable(Of Integer)
		Get
			Return Me._MizanePishAmadegy
		End Get
		Set
			If (Me._MizanePishAmadegy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MizanePishAmadegy = value
				Me.SendPropertyChanged("MizanePishAmadegy")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErtefaAzad", DbType:="Int")>  _
	Public Property ErtefaAzad() As System.Nullable(Of Integer)
		Get
			Return Me._ErtefaAzad
		End Get
		Set
			If (Me._ErtefaAzad.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ErtefaAzad = value
				Me.SendPropertyChanged("ErtefaAzad")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SathHaiat", DbType:="Int")>  _
	Public Property SathHaiat() As System.Nullable(Of Integer)
		Get
			Return Me._SathHaiat
		End Get
		Set
			If (Me._SathHaiat.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SathHaiat = value
				Me.SendPropertyChanged("SathHaiat")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SathEshgal", DbType:="Int")>  _
	Public Property SathEshgal() As System.Nullable(Of Integer)
		Get
			Return Me._SathEshgal
		End Get
		Set
			If (Me._SathEshgal.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SathEshgal = value
				Me.SendPropertyChanged("SathEshgal")
			End If
		End Set
	End Property

	''' <summary>
	''' Int columns hold whole numbers only, so callers must convert any fractional value before it
	''' reaches these setters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pakh", DbType:="Int")>  _
	Public Property Pakh() As System.Nullable(Of Integer)
		Get
			Return Me._Pakh
		End Get
		Set
			If (Me._Pakh.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Pakh = value
				Me.SendPropertyChanged("Pakh")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild1", DbType:="NVarChar(4000)")>  _
	Public Property fild1() As String
		Get
			Return Me._fild1
		End Get
		Set
			' String.Equals is null-safe and compares case-sensitively, so Nothing against "" or
			' "a" against "A" counts as a change.
			If (String.Equals(Me._fild1, value) = false) Then
				Me.SendPropertyChanging
				Me._fild1 = value
				Me.SendPropertyChanged("fild1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild2", DbType:="NVarChar(4000)")>  _
	Public Property fild2() As String
		Get
			Return Me._fild2
		End Get
		Set
			If (String.Equals(Me._fild2, value) = false) Then
				Me.SendPropertyChanging
				Me._fild2 = value
				Me.SendPropertyChanged("fild2")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild3", DbType:="NVarChar(4000)")>  _
	Public Property fild3() As String
		Get
			Return Me._fild3
		End Get
		Set
			If (String.Equals(Me._fild3, value) = false) Then
				Me.SendPropertyChanging
				Me._fild3 = value
				Me.SendPropertyChanged("fild3")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild4", DbType:="Int")>  _
	Public Property fild4() As System.Nullable(Of Integer)
		Get
			Return Me._fild4
		End Get
		Set
			If (Me._fild4.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fild4 = value
				Me.SendPropertyChanged("fild4")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild5", DbType:="Int")>  _
	Public Property fild5() As System.Nullable(Of Integer)
		Get
			Return Me._fild5
		End Get
		Set
			If (Me._fild5.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fild5 = value
				Me.SendPropertyChanged("fild5")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild6", DbType:="Int")>  _
	Public Property fild6() As System.Nullable(Of Integer)
		Get
			Return Me._fild6
		End Get
		Set
			If (Me._fild6.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fild6 = value
				Me.SendPropertyChanged("fild6")
			End If
		End Set
	End Property

	''' <summary>
	''' The backing delegate PropertyChangingEvent stays Nothing until a handler attaches, and
	''' SendPropertyChanging checks it before raising.
	''' </summary>
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Protected Overridable Sub SendPropertyChanging()
		' With no subscriber, a set only updates the field and raises nothing.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' A new args object is built on each call, carrying the name that the setter passed in.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
