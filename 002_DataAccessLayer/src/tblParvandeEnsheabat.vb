' Maps each row of dbo.tblParvandeEnsheabat onto an object for LINQ to SQL. ParvandeID is the
' integer primary key. The other columns are nullable text of NVarChar(50), NVarChar(1000) or
' NVarChar(4000), or nullable Int, each held in a private field. Every property setter follows the
' same path: it compares the incoming value with the stored one and, only when they differ, calls
' SendPropertyChanging, writes the field, then calls SendPropertyChanged with its own name. Rows
' read from the database are written straight into the fields named by Storage, so loading raises
' no events.
Imports Persia

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblParvandeEnsheabat")>  _
Public Class tblParvandeEnsheabat
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared instance serves every PropertyChanging notification for every object of this
	''' class. Its property name is empty, so handlers learn that an object is about to change but
	''' not which property. Sharing it avoids an allocation on each set, because the args carry no
	''' per-call state.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Integer cannot be Nothing, so a new object holds 0 here until a key is assigned.
	''' </summary>
	Private _ParvandeID As Integer
	
	''' <summary>
	''' The string fields start as Nothing. The setters store whatever they receive, including
	''' Nothing or text longer than the declared column size, because they make no length check.
	''' </summary>
	Private _ZarfiateGaz As String
	
	Private _TedadGaz As String
	
	Private _MolahezatGaz As String
	
	Private _bargfaz As String
	
	Private _bargAmper As String
	
	Private _bargTedad As String
	
	Private _bargMolahezat As String
	
	Private _TelfonZarfiat As String
	
	Private _TelfonTedad As String
	
	Private _telfonMolahezat As String
	
	Private _AbZarfiat As String
	
	Private _AbTedad As String
	
	Private _AbMolahezat As String
	
	Private _FazelabZarfiat As String
	
	Private _FazelabTedad As String
	
	Private _FazelabMolahezat As String
	
	Private _fild1 As String
	
	Private _fild2 As String
	
	Private _fild3 As String
	
	''' <summary>
	''' Nullable(Of Integer) lets a database NULL come back as Nothing rather than collapsing to 0.
	''' </summary>
	Private _fild4 As System.Nullable(Of Integer)
	
	Private _fild5 As System.Nullable(Of Integer)
	
	Private _fild6 As System.Nullable(Of Integer)

	''' <summary>
	''' LINQ to SQL creates entities through this parameterless constructor and then fills the
	''' fields directly. It must stay public and must not rely on any property having been set.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' Storage names the backing field, so values read from the database bypass the setter and do
	''' not mark the object as changed.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ParvandeID() As Integer
		Get
			Return Me._ParvandeID
		End Get
		Set
			' This is a plain Integer comparison: setting 5 when the field already holds 5 skips
			' both notifications, so the object is not treated as modified.
			If ((Me._ParvandeID = value)  _
						= false) Then
				' The changing notification must come before the write. A tracking DataContext
				' copies the current values at this moment, so moving it after the assignment
				' would record the new value as the original.
				Me.SendPropertyChanging
				Me._ParvandeID = value
				Me.SendPropertyChanged("ParvandeID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZarfiateGaz", DbType:="NVarChar(50)")>  _
	Public Property ZarfiateGaz() As String
		Get
			Return Me._ZarfiateGaz
		End Get
		Set
			' The shared String.Equals is null-safe and case-sensitive. Nothing against Nothing
			' counts as equal, but Nothing against an empty string, or "abc" against "ABC", counts
			' as a change and raises both events.
			If (String.Equals(Me._ZarfiateGaz, value) = false) Then
				Me.SendPropertyChanging
				Me._ZarfiateGaz = value
				' The literal must match the property name exactly. Renaming the property without
				' updating this string sends listeners a name that no longer exists.
				Me.SendPropertyChanged("ZarfiateGaz")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TedadGaz", DbType:="NVarChar(50)")>  _
	Public Property TedadGaz() As String
		Get
			Return Me._TedadGaz
		End Get
		Set
			If (String.Equals(Me._TedadGaz, value) = false) Then
				Me.SendPropertyChanging
				Me._TedadGaz = value
				Me.SendPropertyChanged("TedadGaz")
			End If
		End Set
	End Property

	''' <summary>
	''' The columns whose names end in Molahezat are declared NVarChar(1000), while their neighbours
	''' are NVarChar(50). The limit exists only in this mapping and the database, not in the setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MolahezatGaz", DbType:="NVarChar(1000)")>  _
	Public Property MolahezatGaz() As String
		Get
			Return Me._MolahezatGaz
		End Get
		Set
			If (String.Equals(Me._MolahezatGaz, value) = false) Then
				Me.SendPropertyChanging
				Me._MolahezatGaz = value
				Me.SendPropertyChanged("MolahezatGaz")
			End If
		End Set
	End Property

	''' <summary>
	''' Four columns share the barg prefix where the other prefixes have three, so code that handles
	''' the groups alike must also account for bargAmper.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bargfaz", DbType:="NVarChar(50)")>  _
	Public Property bargfaz() As String
		Get
			Return Me._bargfaz
		End Get
		Set
			If (String.Equals(Me._bargfaz, value) = false) Then
				Me.SendPropertyChanging
				Me._bargfaz = value
				Me.SendPropertyChanged("bargfaz")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bargAmper", DbType:="NVarChar(50)")>  _
	Public Property bargAmper() As String
		Get
			Return Me._bargAmper
		End Get
		Set
			If (String.Equals(Me._bargAmper, value) = false) Then
				Me.SendPropertyChanging
				Me._bargAmper = value
				Me.SendPropertyChanged("bargAmper")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bargTedad", DbType:="NVarChar(50)")>  _
	Public Property bargTedad() As String
		Get
			Return Me._bargTedad
		End Get
		Set
			If (String.Equals(Me._bargTedad, value) = false) Then
				Me.SendPropertyChanging
				Me._bargTedad = value
				Me.SendPropertyChanged("bargTedad")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bargMolahezat", DbType:="NVarChar(1000)")>  _
	Public Property bargMolahezat() As String
		Get
			Return Me._bargMolahezat
		End Get
		Set
			If (String.Equals(Me._bargMolahezat, value) = false) Then
				Me.SendPropertyChanging
				Me._bargMolahezat = value
				Me.SendPropertyChanged("bargMolahezat")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TelfonZarfiat", DbType:="NVarChar(50)")>  _
	Public Property TelfonZarfiat() As String
		Get
			Return Me._TelfonZarfiat
		End Get
		Set
			If (String.Equals(Me._TelfonZarfiat, value) = false) Then
				Me.SendPropertyChanging
				Me._TelfonZarfiat = value
				Me.SendPropertyChanged("TelfonZarfiat")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TelfonTedad", DbType:="NVarChar(50)")>  _
	Public Property TelfonTedad() As String
		Get
			Return Me._TelfonTedad
		End Get
		Set
			If (String.Equals(Me._TelfonTedad, value) = false) Then
				Me.SendPropertyChanging
				Me._TelfonTedad = value
				Me.SendPropertyChanged("TelfonTedad")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_telfonMolahezat", DbType:="NVarChar(1000)")>  _
	Public Property telfonMolahezat() As String
		Get
			Return Me._telfonMolahezat
		End Get
		Set
			If (String.Equals(Me._telfonMolahezat, value) = false) Then
				Me.SendPropertyChanging
				Me._telfonMolahezat = value
				Me.SendPropertyChanged("telfonMolahezat")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AbZarfiat", DbType:="NVarChar(50)")>  _
	Public Property AbZarfiat() As String
		Get
			Return Me._AbZarfiat
		End Get
		Set
			If (String.Equals(Me._AbZarfiat, value) = false) Then
				Me.SendPropertyChanging
				Me._AbZarfiat = value
				Me.SendPropertyChanged("AbZarfiat")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AbTedad", DbType:="NVarChar(50)")>  _
	Public Property AbTedad() As String
		Get
			Return Me._AbTedad
		End Get
		Set
			If (String.Equals(Me._AbTedad, value) = false) Then
				Me.SendPropertyChanging
				Me._AbTedad = value
				Me.SendPropertyChanged("AbTedad")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AbMolahezat", DbType:="NVarChar(1000)")>  _
	Public Property AbMolahezat() As String
		Get
			Return Me._AbMolahezat
		End Get
		Set
			If (String.Equals(Me._AbMolahezat, value) = false) Then
				Me.SendPropertyChanging
				Me._AbMolahezat = value
				Me.SendPropertyChanged("AbMolahezat")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FazelabZarfiat", DbType:="NVarChar(50)")>  _
	Public Property FazelabZarfiat() As String
		Get
			Return Me._FazelabZarfiat
		End Get
		Set
			If (String.Equals(Me._FazelabZarfiat, value) = false) Then
				Me.SendPropertyChanging
				Me._FazelabZarfiat = value
				Me.SendPropertyChanged("FazelabZarfiat")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FazelabTedad", DbType:="NVarChar(50)")>  _
	Public Property FazelabTedad() As String
		Get
			Return Me._FazelabTedad
		End Get
		Set
			If (String.Equals(Me._FazelabTedad, value) = false) Then
				Me.SendPropertyChanging
				Me._FazelabTedad = value
				Me.SendPropertyChanged("FazelabTedad")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FazelabMolahezat", DbType:="NVarChar(1000)")>  _
	Public Property FazelabMolahezat() As String
		Get
			Return Me._FazelabMolahezat
		End Get
		Set
			If (String.Equals(Me._FazelabMolahezat, value) = false) Then
				Me.SendPropertyChanging
				Me._FazelabMolahezat = value
				Me.SendPropertyChanged("FazelabMolahezat")
			End If
		End Set
	End Property

	''' <summary>
	''' fild1 to fild3 are the widest text columns at NVarChar(4000). No NOT NULL is declared, so
	''' assigning Nothing maps to a database NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild1", DbType:="NVarChar(4000)")>  _
	Public Property fild1() As String
		Get
			Return Me._fild1
		End Get
		Set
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
			' Nullable Equals checks HasValue first. Nothing against Nothing is equal, but Nothing
			' against 0 differs, so clearing a stored 0 or setting 0 on an empty field raises both
			' events.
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
	''' VB backs this event with the hidden PropertyChangingEvent delegate that SendPropertyChanging
	''' tests. It stays Nothing until a handler attaches, for example a DataContext that starts
	''' tracking the object.
	''' </summary>
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Protected Overridable Sub SendPropertyChanging()
		' The raise is skipped when no handler is attached, so setting properties on a detached
		' object only updates the field.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Unlike the changing notification, each call allocates fresh args that carry the property
	''' name, so handlers can react to individual properties.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		' PropertyChangedEvent is the hidden delegate for PropertyChanged and is Nothing until
		' something subscribes.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
