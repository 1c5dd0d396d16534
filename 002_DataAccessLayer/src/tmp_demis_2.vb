' Two LINQ to SQL entity classes map rows of dbo.tmp_demis_2 and dbo.MW_ExceptionSanad onto
' objects whose private fields serve as column storage. Each property setter compares the incoming
' value with the stored one, and acts only when they differ: it signals PropertyChanging, writes
' the field, then signals PropertyChanged with the property's name. A DataContext tracking these
' objects uses that order to capture original values before any edit. MW_ExceptionSanad also owns
' an EntitySet of MemberCoreActivityRequestProjectNIDException rows, and its attach and detach
' callbacks keep each child's MW_ExceptionSanad1 reference in step with set membership.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Table attribute binds this class to dbo.tmp_demis_2. Because every column names its private
''' field through Storage, rows loaded by a DataContext are written straight into the fields, and no
''' change events fire during materialization.
''' </summary>
<Table(Name:="dbo.tmp_demis_2")>  _
Public Class tmp_demis_2
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single shared instance with an empty property name is reused for every PropertyChanging
	''' notification on every instance. Listeners therefore learn that the object is about to
	''' change, not which property, so a change tracker must snapshot the whole entity.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Each string field backs an NVarChar(255) column, and no length check happens in the setters.
	''' A longer value is only rejected, if at all, by the database when changes are submitted.
	''' </summary>
	Private _PAYANDOREH As String
	
	Private _PAYEHMOHANDES As String
	
	''' <summary>
	''' Float columns map to Nullable(Of Double), so a database NULL is held as Nothing rather than
	''' 0.
	''' </summary>
	Private _MEMBID As System.Nullable(Of Double)
	
	Private _TARIKHSABT As String
	
	Private _IDDAFTAR As System.Nullable(Of Double)
	
	Private _SHOMAREHDAFTAR As String
	
	Private _ESMDAFTAR As String
	
	Private _TARIKHSABTDAFTAR As String
	
	Private _IDMALEK As System.Nullable(Of Double)
	
	Private _NAMMALEK As String
	
	Private _FAMILMALEK As String
	
	Private _CODEMELIMALEK As String
	
	Private _MOBILEMALEK As String
	
	Private _NOESAKHTEMAN As String
	
	Private _CODNOSAZI As String
	
	Private _METRAJEMALSHODEH As System.Nullable(Of Double)
	
	Private _METRAJTASHILAT As String
	
	Private _METRAJKOL As System.Nullable(Of Double)
	
	Private _TABAGHEH As System.Nullable(Of Double)
	
	Private _CODTASHILAT As String
	
	Private _TEDADZIRZAMIN As System.Nullable(Of Double)
	
	Private _TEDADVAHED As System.Nullable(Of Double)
	
	Private _FLGESLAHI As System.Nullable(Of Double)
	
	Private _TARIKHSABTEMELK As String
	
	Private _TEDADKAR As System.Nullable(Of Double)
	
	Private _FLG_TEDADKARAZADSHODEH As System.Nullable(Of Double)
	
	Private _FLG_BORESHZAMANI As System.Nullable(Of Double)
	
	Private _SALAHIAT As String
	
	Private _VAZIAT As String
	
	Private _TARIKHTAGHIREVAZIAT As String
	
	Private _RESHTEH As String
	
	Private _IDSHOBEH As System.Nullable(Of Double)
	
	Private _ID As Decimal
	
	Private _Isdone As System.Nullable(Of Boolean)
	
	Private _Report As String
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Nothing is initialized here, so each field starts as Nothing, and ID starts as 0D until the
	''' database assigns it on insert.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' This setter is the pattern that the other tmp_demis_2 string properties repeat with their
	''' own field and name.
	''' </summary>
	<Column(Storage:="_PAYANDOREH", DbType:="NVarChar(255)")>  _
	Public Property PAYANDOREH() As String
		Get
			Return Me._PAYANDOREH
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally.
			' Nothing over Nothing raises no events, but Nothing versus "" counts as a change, and
			' so does "abc" versus "ABC".
			If (String.Equals(Me._PAYANDOREH, value) = false) Then
				' Changing must be raised before the field is overwritten, so a tracker handling
				' it can still read the old value.
				Me.SendPropertyChanging
				Me._PAYANDOREH = value
				' The literal passed here must match the property name exactly, because bound
				' listeners look properties up by this string.
				Me.SendPropertyChanged("PAYANDOREH")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PAYEHMOHANDES", DbType:="NVarChar(255)")>  _
	Public Property PAYEHMOHANDES() As String
		Get
			Return Me._PAYEHMOHANDES
		End Get
		Set
			If (String.Equals(Me._PAYEHMOHANDES, value) = false) Then
				Me.SendPropertyChanging
				Me._PAYEHMOHANDES = value
				Me.SendPropertyChanged("PAYEHMOHANDES")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Float properties follow the same setter pattern as the strings, but compare through
	''' Nullable(Of Double).Equals instead.
	''' </summary>
	<Column(Storage:="_MEMBID", DbType:="Float")>  _
	Public Property MEMBID() As System.Nullable(Of Double)
		Get
			Return Me._MEMBID
		End Get
		Set
			' Nullable.Equals treats two Nothings as equal and Nothing versus a value as
			' different. It compares Double values with Double.Equals, so assigning NaN over NaN,
			' or -0.0 over 0.0, raises no events.
			If (Me._MEMBID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MEMBID = value
				Me.SendPropertyChanged("MEMBID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TARIKHSABT", DbType:="NVarChar(255)")>  _
	Public Property TARIKHSABT() As String
		Get
			Return Me._TARIKHSABT
		End Get
		Set
			If (String.Equals(Me._TARIKHSABT, value) = false) Then
				Me.SendPropertyChanging
				Me._TARIKHSABT = value
				Me.SendPropertyChanged("TARIKHSABT")
			End If
		End Set
	End Property
	
	<Column(Storage:="_IDDAFTAR", DbType:="Float")>  _
	Public Property IDDAFTAR() As System.Nullable(Of Double)
		Get
			Return Me._IDDAFTAR
		End Get
		Set
			If (Me._IDDAFTAR.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IDDAFTAR = value
				Me.SendPropertyChanged("IDDAFTAR")
			End If
		End Set
	End Property
	
	<Column(Storage:="_SHOMAREHDAFTAR", DbType:="NVarChar(255)")>  _
	Public Property SHOMAREHDAFTAR() As String
		Get
			Return Me._SHOMAREHDAFTAR
		End Get
		Set
			If (String.Equals(Me._SHOMAREHDAFTAR, value) = false) Then
				Me.SendPropertyChanging
				Me._SHOMAREHDAFTAR = value
				Me.SendPropertyChanged("SHOMAREHDAFTAR")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ESMDAFTAR", DbType:="NVarChar(255)")>  _
	Public Property ESMDAFTAR() As String
		Get
			Return Me._ESMDAFTAR
		End Get
		Set
			If (String.Equals(Me._ESMDAFTAR, value) = false) Then
				Me.SendPropertyChanging
				Me._ESMDAFTAR = value
				Me.SendPropertyChanged("ESMDAFTAR")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TARIKHSABTDAFTAR", DbType:="NVarChar(255)")>  _
	Public Property TARIKHSABTDAFTAR() As String
		Get
			Return Me._TARIKHSABTDAFTAR
		End Get
		Set
			If (String.Equals(Me._TARIKHSABTDAFTAR, value) = false) Then
				Me.SendPropertyChanging
				Me._TARIKHSABTDAFTAR = value
				Me.SendPropertyChanged("TARIKHSABTDAFTAR")
			End If
		End Set
	End Property
	
	<Column(Storage:="_IDMALEK", DbType:="Float")>  _
	Public Property IDMALEK() As System.Nullable(Of Double)
		Get
			Return Me._IDMALEK
		End Get
		Set
			If (Me._IDMALEK.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IDMALEK = value
				Me.SendPropertyChanged("IDMALEK")
			End If
		End Set
	End Property
	
	<Column(Storage:="_NAMMALEK", DbType:="NVarChar(255)")>  _
	Public Property NAMMALEK() As String
		Get
			Return Me._NAMMALEK
		End Get
		Set
			If (String.Equals(Me._NAMMALEK, value) = false) Then
				Me.SendPropertyChanging
				Me._NAMMALEK = value
				Me.SendPropertyChanged("NAMMALEK")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FAMILMALEK", DbType:="NVarChar(255)")>  _
	Public Property FAMILMALEK() As String
		Get
			Return Me._FAMILMALEK
		End Get
		Set
			If (String.Equals(Me._FAMILMALEK, value) = false) Then
				Me.SendPropertyChanging
				Me._FAMILMALEK = value
				Me.SendPropertyChanged("FAMILMALEK")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CODEMELIMALEK", DbType:="NVarChar(255)")>  _
	Public Property CODEMELIMALEK() As String
		Get
			Return Me._CODEMELIMALEK
		End Get
		Set
			If (String.Equals(Me._CODEMELIMALEK, value) = false) Then
				Me.SendPropertyChanging
				Me._CODEMELIMALEK = value
				Me.SendPropertyChanged("CODEMELIMALEK")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MOBILEMALEK", DbType:="NVarChar(255)")>  _
	Public Property MOBILEMALEK() As String
		Get
			Return Me._MOBILEMALEK
		End Get
		Set
			If (String.Equals(Me._MOBILEMALEK, value) = false) Then
				Me.SendPropertyChanging
				Me._MOBILEMALEK = value
				Me.SendPropertyChanged("MOBILEMALEK")
			End If
		End Set
	End Property
	
	<Column(Storage:="_NOESAKHTEMAN", DbType:="NVarChar(255)")>  _
	Public Property NOESAKHTEMAN() As String
		Get
			Return Me._NOESAKHTEMAN
		End Get
		Set
			If (String.Equals(Me._NOESAKHTEMAN, value) = false) Then
				Me.SendPropertyChanging
				Me._NOESAKHTEMAN = value
				Me.SendPropertyChanged("NOESAKHTEMAN")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CODNOSAZI", DbType:="NVarChar(255)")>  _
	Public Property CODNOSAZI() As String
		Get
			Return Me._CODNOSAZI
		End Get
		Set
			If (String.Equals(Me._CODNOSAZI, value) = false) Then
				Me.SendPropertyChanging
				Me._CODNOSAZI = value
				Me.SendPropertyChanged("CODNOSAZI")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Its numeric sibling METRAJTASHILAT is stored as a string column, so arithmetic mixing the
	''' two needs a conversion at the call site.
	''' </summary>
	<Column(Storage:="_METRAJEMALSHODEH", DbType:="Float")>  _
	Public Property METRAJEMALSHODEH() As System.Nullable(Of Double)
		Get
			Return Me._METRAJEMALSHODEH
		End Get
		Set
			If (Me._METRAJEMALSHODEH.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._METRAJEMALSHODEH = value
				Me.SendPropertyChanged("METRAJEMALSHODEH")
			End If
		End Set
	End Property
	
	<Column(Storage:="_METRAJTASHILAT", DbType:="NVarChar(255)")>  _
	Public Property METRAJTASHILAT() As String
		Get
			Return Me._METRAJTASHILAT
		End Get
		Set
			If (String.Equals(Me._METRAJTASHILAT, value) = false) Then
				Me.SendPropertyChanging
				Me._METRAJTASHILAT = value
				Me.SendPropertyChanged("METRAJTASHILAT")
			End If
		End Set
	End Property
	
	<Column(Storage:="_METRAJKOL", DbType:="Float")>  _
	Public Property METRAJKOL() As System.Nullable(Of Double)
		Get
			Return Me._METRAJKOL
		End Get
		Set
			If (Me._METRAJKOL.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._METRAJKOL = value
				Me.SendPropertyChanged("METRAJKOL")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TABAGHEH", DbType:="Float")>  _
	Public Property TABAGHEH() As System.Nullable(Of Double)
		Get
			Return Me._TABAGHEH
		End Get
		Set
			If (Me._TABAGHEH.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TABAGHEH = value
				Me.SendPropertyChanged("TABAGHEH")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CODTASHILAT", DbType:="NVarChar(255)")>  _
	Public Property CODTASHILAT() As String
		Get
			Return Me._CODTASHILAT
		End Get
		Set
			If (String.Equals(Me._CODTASHILAT, value) = false) Then
				Me.SendPropertyChanging
				Me._CODTASHILAT = value
				Me.SendPropertyChanged("CODTASHILAT")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TEDADZIRZAMIN", DbType:="Float")>  _
	Public Property TEDADZIRZAMIN() As System.Nullable(Of Double)
		Get
			Return Me._TEDADZIRZAMIN
		End Get
		Set
			If (Me._TEDADZIRZAMIN.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TEDADZIRZAMIN = value
				Me.SendPropertyChanged("TEDADZIRZAMIN")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TEDADVAHED", DbType:="Float")>  _
	Public Property TEDADVAHED() As System.Nullable(Of Double)
		Get
			Return Me._TEDADVAHED
		End Get
		Set
			If (Me._TEDADVAHED.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TEDADVAHED = value
				Me.SendPropertyChanged("TEDADVAHED")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Flag-like Float columns have no range check here; any Double, or Nothing, is accepted and
	''' stored.
	''' </summary>
	<Column(Storage:="_FLGESLAHI", DbType:="Float")>  _
	Public Property FLGESLAHI() As System.Nullable(Of Double)
		Get
			Return Me._FLGESLAHI
		End Get
		Set
			If (Me._FLGESLAHI.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FLGESLAHI = value
				Me.SendPropertyChanged("FLGESLAHI")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TARIKHSABTEMELK", DbType:="NVarChar(255)")>  _
	Public Property TARIKHSABTEMELK() As String
		Get
			Return Me._TARIKHSABTEMELK
		End Get
		Set
			If (String.Equals(Me._TARIKHSABTEMELK, value) = false) Then
				Me.SendPropertyChanging
				Me._TARIKHSABTEMELK = value
				Me.SendPropertyChanged("TARIKHSABTEMELK")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TEDADKAR", DbType:="Float")>  _
	Public Property TEDADKAR() As System.Nullable(Of Double)
		Get
			Return Me._TEDADKAR
		End Get
		Set
			If (Me._TEDADKAR.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TEDADKAR = value
				Me.SendPropertyChanged("TEDADKAR")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FLG_TEDADKARAZADSHODEH", DbType:="Float")>  _
	Public Property FLG_TEDADKARAZADSHODEH() As System.Nullable(Of Double)
		Get
			Return Me._FLG_TEDADKARAZADSHODEH
		End Get
		Set
			If (Me._FLG_TEDADKARAZADSHODEH.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FLG_TEDADKARAZADSHODEH = value
				Me.SendPropertyChanged("FLG_TEDADKARAZADSHODEH")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FLG_BORESHZAMANI", DbType:="Float")>  _
	Public Property FLG_BORESHZAMANI() As System.Nullable(Of Double)
		Get
			Return Me._FLG_BORESHZAMANI
		End Get
		Set
			If (Me._FLG_BORESHZAMANI.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FLG_BORESHZAMANI = value
				Me.SendPropertyChanged("FLG_BORESHZAMANI")
			End If
		End Set
	End Property
	
	<Column(Storage:="_SALAHIAT", DbType:="NVarChar(255)")>  _
	Public Property SALAHIAT() As String
		Get
			Return Me._SALAHIAT
		End Get
		Set
			If (String.Equals(Me._SALAHIAT, value) = false) Then
				Me.SendPropertyChanging
				Me._SALAHIAT = value
				Me.SendPropertyChanged("SALAHIAT")
			End If
		End Set
	End Property
	
	<Column(Storage:="_VAZIAT", DbType:="NVarChar(255)")>  _
	Public Property VAZIAT() As String
		Get
			Return Me._VAZIAT
		End Get
		Set
			If (String.Equals(Me._VAZIAT, value) = false) Then
				Me.SendPropertyChanging
				Me._VAZIAT = value
				Me.SendPropertyChanged("VAZIAT")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TARIKHTAGHIREVAZIAT", DbType:="NVarChar(255)")>  _
	Public Property TARIKHTAGHIREVAZIAT() As String
		Get
			Return Me._TARIKHTAGHIREVAZIAT
		End Get
		Set
			If (String.Equals(Me._TARIKHTAGHIREVAZIAT, value) = false) Then
				Me.SendPropertyChanging
				Me._TARIKHTAGHIREVAZIAT = value
				Me.SendPropertyChanged("TARIKHTAGHIREVAZIAT")
			End If
		End Set
	End Property
	
	<Column(Storage:="_RESHTEH", DbType:="NVarChar(255)")>  _
	Public Property RESHTEH() As String
		Get
			Return Me._RESHTEH
		End Get
		Set
			If (String.Equals(Me._RESHTEH, value) = false) Then
				Me.SendPropertyChanging
				Me._RESHTEH = value
				Me.SendPropertyChanged("RESHTEH")
			End If
		End Set
	End Property
	
	<Column(Storage:="_IDSHOBEH", DbType:="Float")>  _
	Public Property IDSHOBEH() As System.Nullable(Of Double)
		Get
			Return Me._IDSHOBEH
		End Get
		Set
			If (Me._IDSHOBEH.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IDSHOBEH = value
				Me.SendPropertyChanged("IDSHOBEH")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ID is the identity primary key. IsDbGenerated means inserts leave the value to the database,
	''' and AutoSync.OnInsert makes the DataContext copy the generated number back into _ID after
	''' SubmitChanges. Before that call a new row reads 0D.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Decimal equality ignores scale, so setting 5.00D over 5D is treated as no change and
			' raises nothing.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Bit maps to Nullable(Of Boolean), giving three states: True, False and Nothing for a
	''' database NULL.
	''' </summary>
	<Column(Storage:="_Isdone", DbType:="Bit")>  _
	Public Property Isdone() As System.Nullable(Of Boolean)
		Get
			Return Me._Isdone
		End Get
		Set
			' Nothing assigned over Nothing is equal here, while Nothing over False counts as a
			' change and raises both events.
			If (Me._Isdone.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Isdone = value
				Me.SendPropertyChanged("Isdone")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike the other string columns, Report is declared as NVarChar(4000).
	''' </summary>
	<Column(Storage:="_Report", DbType:="NVarChar(4000)")>  _
	Public Property Report() As String
		Get
			Return Me._Report
		End Get
		Set
			If (String.Equals(Me._Report, value) = false) Then
				Me.SendPropertyChanging
				Me._Report = value
				Me.SendPropertyChanged("Report")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Overridable, so a derived entity can add work before any field changes. The handler-field
	''' check skips the raise when nobody is subscribed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the backing delegate field that VB generates for the
		' PropertyChanging event.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A fresh PropertyChangedEventArgs carrying the name is allocated on each change, unlike the
	''' shared changing argument.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Maps dbo.MW_ExceptionSanad, a keyed row with a description, and it is the parent side of a
''' one-to-many association.
''' </summary>
<Table(Name:="dbo.MW_ExceptionSanad")>  _
Public Class MW_ExceptionSanad
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' The same shared empty-name argument as in tmp_demis_2, so listeners get no property name on
	''' changing notifications here either.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' This key is not database-generated, so callers must choose a unique SmallInt before
	''' inserting. Its range is -32768 to 32767.
	''' </summary>
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' The collection of child exception rows whose MW_ExceptionSanad member matches this ID. It is
	''' created once in the constructor and never replaced.
	''' </summary>
	Private _MemberCoreActivityRequestProjectNIDExceptions As EntitySet(Of MemberCoreActivityRequestProjectNIDException)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The EntitySet has to exist before any caller touches the association, so it is built here
	''' with the two private callbacks wired in.
	''' </summary>
	Public Sub New()
		MyBase.New
		' EntitySet invokes the attach delegate when an entity is added and the detach delegate
		' when one is removed, which lets this class update the child's side of the link.
		Me._MemberCoreActivityRequestProjectNIDExceptions = New EntitySet(Of MemberCoreActivityRequestProjectNIDException)(AddressOf Me.attach_MemberCoreActivityRequestProjectNIDExceptions, AddressOf Me.detach_MemberCoreActivityRequestProjectNIDExceptions)
	End Sub
	
	''' <summary>
	''' Primary key supplied by the caller. Changing it on a tracked row alters the key that
	''' ThisKey:="ID" matches children against.
	''' </summary>
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Plain value comparison on Short, so assigning the current number raises no events.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing and "" are distinct here, as in tmp_demis_2, so switching between them raises both
	''' events.
	''' </summary>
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
	''' ThisKey and OtherKey pair this row's ID with the child's MW_ExceptionSanad member, and
	''' Storage lets LINQ to SQL fill the set through the private field.
	''' </summary>
	<Association(Name:="MW_ExceptionSanad_MemberCoreActivityRequestProjectNIDException", Storage:="_MemberCoreActivityRequestProjectNIDExceptions", ThisKey:="ID", OtherKey:="MW_ExceptionSanad")>  _
	Public Property MemberCoreActivityRequestProjectNIDExceptions() As EntitySet(Of MemberCoreActivityRequestProjectNIDException)
		Get
			Return Me._MemberCoreActivityRequestProjectNIDExceptions
		End Get
		Set
			' Assign replaces the contents of the existing set rather than the set itself, so the
			' constructor's callbacks stay wired and run for removed and added children.
			Me._MemberCoreActivityRequestProjectNIDExceptions.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Same guarded raise as in tmp_demis_2, and it is also called by the attach and detach
	''' callbacks below.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised only after a field has been written, with the name of the property that changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when a child is added to the set, for example through Add or Assign.
	''' </summary>
	Private Sub attach_MemberCoreActivityRequestProjectNIDExceptions(ByVal entity As MemberCoreActivityRequestProjectNIDException)
		' Announcing a change on the parent before touching the child lets a tracker record this
		' entity as modified by the membership change.
		Me.SendPropertyChanging
		' Pointing the child's MW_ExceptionSanad1 at this instance keeps the child's reference
		' consistent with the set it was just added to.
		entity.MW_ExceptionSanad1 = Me
	End Sub
	
	''' <summary>
	''' Runs when a child is removed from the set, the reverse of the attach callback.
	''' </summary>
	Private Sub detach_MemberCoreActivityRequestProjectNIDExceptions(ByVal entity As MemberCoreActivityRequestProjectNIDException)
		Me.SendPropertyChanging
		' Clearing MW_ExceptionSanad1 detaches the child from this parent, so the child's
		' reference no longer names a set it has left.
		entity.MW_ExceptionSanad1 = Nothing
	End Sub
End Class
