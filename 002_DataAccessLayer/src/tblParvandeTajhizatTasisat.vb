Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data
Imports System.Data.Linq.Mapping

''' <summary>
''' LINQ to SQL entity for one case file's installations and equipment. Every setter raises change
''' notifications only when the value differs, and that is how the DataContext finds edited rows.
''' </summary>
<System.Data.Linq.Mapping.Table(Name:="dbo.tblParvandeTajhizatTasisat")> _
Public Class tblParvandeTajhizatTasisat
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared instance with an empty property name is reused for every PropertyChanging
	''' event. The change tracker only needs to know that some value is about to change so it can
	''' keep the original values; listeners cannot tell which property it is.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Key value for this row; 0 on a new object. Besides the ParvandeID setter, only the
	''' tblParvande setter writes it, and it bypasses that setter's guard so the key follows the
	''' attached parent.
	''' </summary>
	Private _ParvandeID As Integer
	
	''' <summary>
	''' Boolean columns are nullable Bit, so each has three states. Nothing means no answer stored,
	''' which is distinct from False.
	''' </summary>
	Private _Galvanize As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Like every other backing field, its name appears as a string in its column's Storage
	''' argument. Renaming the field without changing that string breaks the mapping of loaded rows
	''' to this member.
	''' </summary>
	Private _Mesi As System.Nullable(Of Boolean)
	
	Private _polimery As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Text field. Nothing is sent as NULL, while an empty string is sent as an empty NVarChar
	''' value, so the two read back differently after a round trip.
	''' </summary>
	Private _NoePolimery As String
	
	''' <summary>
	''' Int columns are nullable. Nothing is stored as NULL and stays distinct from 0.
	''' </summary>
	Private _AbSardGarmEstandard As System.Nullable(Of Integer)
	
	Private _ChodaniSarKaseDar As System.Nullable(Of Boolean)
	
	Private _ChodaniKelaj As System.Nullable(Of Boolean)
	
	Private _PvcFesharGavi As System.Nullable(Of Boolean)
	
	Private _PolimeryFazelab As System.Nullable(Of Boolean)
	
	''' <summary>
	''' The setter stores the string unchanged, so leading or trailing spaces reach the database
	''' exactly as the caller passed them.
	''' </summary>
	Private _PolimeryFazelabNo As String
	
	Private _FazelabEstandard As System.Nullable(Of Integer)
	
	Private _GalvanizeSarmayesh As System.Nullable(Of Boolean)
	
	Private _FoladiSiahSarmayesh As System.Nullable(Of Boolean)
	
	Private _MesiSarmayesh As System.Nullable(Of Boolean)
	
	Private _PolimerySarmayeshy As System.Nullable(Of Boolean)
	
	Private _PolimerySarmayeshNo As String
	
	Private _SarmayeshEstandard As System.Nullable(Of Integer)
	
	Private _LoleMasrafyGaz As System.Nullable(Of Integer)
	
	Private _LoleGazEstandard As System.Nullable(Of Integer)
	
	Private _RaiateSarfeJoeieEnerjhi As System.Nullable(Of Integer)
	
	Private _GorohBandieSakhtemanEnerjhy As System.Nullable(Of Integer)
	
	Private _SokhtMasrafy As System.Nullable(Of Integer)
	
	''' <summary>
	''' Nothing until assigned or loaded. Callers that call string methods on the value must check
	''' for Nothing first.
	''' </summary>
	Private _SokhtMasrafiNo As String
	
	Private _SokhtMasrafyEstandard As System.Nullable(Of Integer)
	
	Private _SystemGarmayesh As String
	
	''' <summary>
	''' Unlike SokhtMasrafiNo and SystemSarmayeshNo, this one is an Int column, so code must not
	''' treat it as text.
	''' </summary>
	Private _SystemGarmayeshNo As System.Nullable(Of Integer)
	
	Private _SystemGarmayeshEstandard As System.Nullable(Of Integer)
	
	Private _SystemSarmayesh As System.Nullable(Of Integer)
	
	Private _SystemSarmayeshNo As String
	
	Private _SystemSarmayeshEstandard As System.Nullable(Of Integer)
	
	Private _SystemEntegalGarmasarma As System.Nullable(Of Integer)
	
	Private _SystemEntegalGarmasarmaEstandard As System.Nullable(Of Integer)
	
	Private _SystemDafeZobale As System.Nullable(Of Integer)
	
	Private _SystemDafeZobaleNo As String
	
	Private _SystemDafeZobaleEstandard As System.Nullable(Of Integer)
	
	Private _GergereVaShilank As System.Nullable(Of Boolean)
	
	Private _AbfeshanOtomatik As System.Nullable(Of Boolean)
	
	Private _KapsolEtfayeHarig As System.Nullable(Of Boolean)
	
	Private _AtashneshanySayer As System.Nullable(Of Boolean)
	
	Private _AtashfeshanSayeNo As String
	
	Private _AtashneshanyEstandard As System.Nullable(Of Integer)
	
	Private _Hidroliki As System.Nullable(Of Boolean)
	
	Private _Kabli As System.Nullable(Of Boolean)
	
	Private _Barbar As System.Nullable(Of Boolean)
	
	Private _NafarBar As System.Nullable(Of Boolean)
	
	Private _AsansorEstandard As System.Nullable(Of Integer)
	
	Private _Estakhr As System.Nullable(Of Boolean)
	
	Private _Sona As System.Nullable(Of Boolean)
	
	Private _Jakozi As System.Nullable(Of Boolean)
	
	Private _TasvieKhaneAb As System.Nullable(Of Boolean)
	
	Private _TasvieKhaneyeFazelab As System.Nullable(Of Boolean)
	
	Private _LoleGozaryBarg As System.Nullable(Of Integer)
	
	Private _LoeGozaryEstandard As System.Nullable(Of Integer)
	
	Private _LoleGozaryRaveshKar As System.Nullable(Of Integer)
	
	Private _SimKeshyVaKablKeshy As System.Nullable(Of Integer)
	
	Private _SystemRoshanaey As System.Nullable(Of Integer)
	
	Private _SystemRoshanaeyMoshat As System.Nullable(Of Integer)
	
	Private _SystemRoshanaeyMoshatNo As String
	
	Private _SystemRoshanaeyMoshatEstandard As System.Nullable(Of Integer)
	
	Private _Piriz As System.Nullable(Of Integer)
	
	Private _PirizEstandard As System.Nullable(Of Integer)
	
	''' <summary>
	''' Int column, unlike most of the text-typed *No members.
	''' </summary>
	Private _PirizNo As System.Nullable(Of Integer)
	
	Private _MadarRoshanaeyVaPiriz As System.Nullable(Of Integer)
	
	Private _SystemEtesalZamin As System.Nullable(Of Integer)
	
	Private _BargGir As System.Nullable(Of Integer)
	
	Private _BargGirEstandard As System.Nullable(Of Integer)
	
	Private _SystemDarbazKon As System.Nullable(Of Integer)
	
	Private _SystemDarbazKnoNoeKablKeshy As System.Nullable(Of Integer)
	
	Private _SystemElamHarig As System.Nullable(Of Integer)
	
	Private _SystemElamHarigEstandard As System.Nullable(Of Integer)
	
	Private _SystemBazShoDarbMashinRo As System.Nullable(Of Integer)
	
	Private _SystemBazShoDarbMashinRoEstandard As System.Nullable(Of Integer)
	
	Private _Aifon As System.Nullable(Of Integer)
	
	Private _AifonNo As String
	
	Private _AifonEstandard As System.Nullable(Of Integer)
	
	Private _Anten As System.Nullable(Of Integer)
	
	Private _AntenEstandard As System.Nullable(Of Integer)
	
	Private _telfon As System.Nullable(Of Integer)
	
	Private _KhatTelfonHarVahed As System.Nullable(Of Integer)
	
	Private _SystemSoti As System.Nullable(Of Integer)
	
	Private _SystemSotyHarVahed As System.Nullable(Of Integer)
	
	Private _SystemSotiHarVahedEstandard As System.Nullable(Of Integer)
	
	Private _systemHefazatTasviri As String
	
	Private _ShabakeyeComputery As System.Nullable(Of Boolean)
	
	Private _HefazatTasviriDozdGir As System.Nullable(Of Boolean)
	
	Private _TajhizatEzafySayer As System.Nullable(Of Boolean)
	
	Private _TajhizatEzafySayerNo As String
	
	Private _TajhizatEzafyEstandard As System.Nullable(Of Integer)
	
	Private _TakKontor As System.Nullable(Of Boolean)
	
	Private _KontorMojaza As System.Nullable(Of Boolean)
	
	Private _Faz As String
	
	Private _Amper As String
	
	Private _Movaled As System.Nullable(Of Integer)
	
	Private _MovaledEstandard As System.Nullable(Of Integer)
	
	Private _CheragKhatarBalateSakhteman As System.Nullable(Of Integer)
	
	Private _CheragKhatarBalateSakhtemanEstandard As System.Nullable(Of Integer)
	
	Private _SaegeGir As System.Nullable(Of Integer)
	
	Private _SaegeGirEstandard As System.Nullable(Of Integer)
	
	''' <summary>
	''' fild1 to fild3 are NVarChar(50) strings and fild4 to fild6 are nullable Int values. Each
	''' uses the same compare-then-notify setter as the other columns.
	''' </summary>
	Private _fild1 As String
	
	Private _fild2 As String
	
	Private _fild3 As String
	
	Private _fild4 As System.Nullable(Of Integer)
	
	Private _fild5 As System.Nullable(Of Integer)
	
	Private _fild6 As System.Nullable(Of Integer)
	
	''' <summary>
	''' Holds both the parent case and a loaded-or-assigned flag. ParvandeID's setter reads the
	''' flag, and the tblParvande property reads and writes the entity through it.
	''' </summary>
	Private _tblParvande As EntityRef(Of tblParvande)
	
    ''' <summary>
    ''' The parent reference starts empty and not loaded. On a new object, tblParvande returns
    ''' Nothing and ParvandeID can still be set directly.
    ''' </summary>
    Public Sub New()
        ' Runs the base Object constructor before the parent reference is initialised.
        MyBase.New
        ' After this the flag is false, so the first tblParvande assignment passes that setter's
        ' second test even when it assigns Nothing, and the flag is then set.
        Me._tblParvande = New EntityRef(Of tblParvande)()
    End Sub
	
	''' <summary>
	''' Int NOT NULL primary key; a new record holds 0 here until a parent or key is assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ParvandeID() As Integer
		Get
			' Returns the stored key. Once a parent is attached, this equals that parent's
			' ParvandeID because the tblParvande setter copied it.
			Return Me._ParvandeID
		End Get
		Set
			' Changing the key directly is allowed only while no parent is loaded or assigned.
			' Once the reference holds a value, the parent must be changed through tblParvande
			' instead, or key and reference would disagree. As the primary key, it also must not
			' change on a record the DataContext already tracks.
			If ((Me._ParvandeID = value)  _
						= false) Then
				' HasLoadedOrAssignedValue is true after a parent was assigned, and also after a
				' lazy load. Either case blocks direct key edits.
				If Me._tblParvande.HasLoadedOrAssignedValue Then
					' The throw comes before SendPropertyChanging, so a rejected edit raises no
					' events and leaves the field as it was. Example: after attaching a parent
					' whose key is 12, setting ParvandeID to 13 throws and the key stays 12.
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				' Raised before the write so a tracker can keep the old key. Assigning the same
				' key again never reaches this block.
				Me.SendPropertyChanging
				Me._ParvandeID = value
				' The string must equal the property name exactly. A mismatch compiles and runs,
				' but listeners that refresh by name would look for a property that does not
				' exist.
				Me.SendPropertyChanged("ParvandeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' LINQ to SQL fills the Storage field directly when reading rows, so loading from the database
	''' raises no change events. Only assignments through the property mark the row as modified.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Galvanize", DbType:="Bit")>  _
	Public Property Galvanize() As System.Nullable(Of Boolean)
		Get
			' Reading never raises events, so code or controls that only display this value leave
			' the row unmodified.
			Return Me._Galvanize
		End Get
		Set
			' Nullable equality treats Nothing as equal only to Nothing. Going from Nothing to
			' False counts as a change and raises both events, while setting True over True does
			' nothing.
			If (Me._Galvanize.Equals(value) = false) Then
				Me.SendPropertyChanging
				' Writes the backing field with no validation, so every Nullable(Of Boolean)
				' value, Nothing included, is accepted.
				Me._Galvanize = value
				Me.SendPropertyChanged("Galvanize")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Mapped to a nullable Bit column. On submit, True is sent as 1, False as 0 and Nothing as
	''' NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mesi", DbType:="Bit")>  _
	Public Property Mesi() As System.Nullable(Of Boolean)
		Get
			Return Me._Mesi
		End Get
		Set
			' Equals is used rather than =. In Visual Basic, = on a Nullable that holds Nothing
			' yields Nothing, which If treats as False, so with = a change from Nothing to True
			' would go unnoticed.
			If (Me._Mesi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Mesi = value
				Me.SendPropertyChanged("Mesi")
			End If
		End Set
	End Property
	
	''' <summary>
	''' No Name is given in the attribute, so LINQ to SQL takes the column name from the member
	''' name. Renaming this lower-case property would change the column it maps to.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_polimery", DbType:="Bit")>  _
	Public Property polimery() As System.Nullable(Of Boolean)
		Get
			Return Me._polimery
		End Get
		Set
			' Example: with polimery holding True, assigning True again skips the block. Assigning
			' False raises PropertyChanging, stores False and raises PropertyChanged with
			' "polimery".
			If (Me._polimery.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._polimery = value
				Me.SendPropertyChanged("polimery")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Length is not checked here. The column holds at most 100 characters, and a longer value is
	''' rejected by the database only when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NoePolimery", DbType:="NVarChar(100)")>  _
	Public Property NoePolimery() As String
		Get
			' Returns the reference held. Strings are immutable, so a caller cannot alter the
			' stored text through it.
			Return Me._NoePolimery
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, and Nothing equals only Nothing.
			' Changing "abc" to "ABC", or Nothing to any string, raises events and marks the row
			' dirty.
			If (String.Equals(Me._NoePolimery, value) = false) Then
				Me.SendPropertyChanging
				Me._NoePolimery = value
				Me.SendPropertyChanged("NoePolimery")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column matching Integer's full 32-bit range, from -2,147,483,648 to 2,147,483,647. Every
	''' Integer fits, so the setter has no range check, and negative values are stored as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AbSardGarmEstandard", DbType:="Int")>  _
	Public Property AbSardGarmEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._AbSardGarmEstandard
		End Get
		Set
			' Example: 4 over Nothing raises both events, 4 over 4 does nothing, and Nothing over
			' 4 raises both events and sends NULL on submit.
			If (Me._AbSardGarmEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._AbSardGarmEstandard = value
				Me.SendPropertyChanged("AbSardGarmEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The attribute sets no UpdateCheck, so LINQ to SQL's default includes this column's original
	''' value when it updates the row. If another user saved a different value in the meantime,
	''' SubmitChanges reports a change conflict instead of overwriting.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ChodaniSarKaseDar", DbType:="Bit")>  _
	Public Property ChodaniSarKaseDar() As System.Nullable(Of Boolean)
		Get
			Return Me._ChodaniSarKaseDar
		End Get
		Set
			If (Me._ChodaniSarKaseDar.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ChodaniSarKaseDar = value
				Me.SendPropertyChanged("ChodaniSarKaseDar")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Callers that need a plain Boolean must decide how to treat Nothing. GetValueOrDefault
	''' returns False for it, which merges "no value" with False.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ChodaniKelaj", DbType:="Bit")>  _
	Public Property ChodaniKelaj() As System.Nullable(Of Boolean)
		Get
			Return Me._ChodaniKelaj
		End Get
		Set
			If (Me._ChodaniKelaj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ChodaniKelaj = value
				Me.SendPropertyChanged("ChodaniKelaj")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A Boolean assigned here widens implicitly to Nullable(Of Boolean), so assigning True stores
	''' a value with HasValue set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PvcFesharGavi", DbType:="Bit")>  _
	Public Property PvcFesharGavi() As System.Nullable(Of Boolean)
		Get
			Return Me._PvcFesharGavi
		End Get
		Set
			If (Me._PvcFesharGavi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PvcFesharGavi = value
				Me.SendPropertyChanged("PvcFesharGavi")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reading .Value when this holds Nothing throws InvalidOperationException, so callers test
	''' HasValue first.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PolimeryFazelab", DbType:="Bit")>  _
	Public Property PolimeryFazelab() As System.Nullable(Of Boolean)
		Get
			Return Me._PolimeryFazelab
		End Get
		Set
			If (Me._PolimeryFazelab.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PolimeryFazelab = value
				Me.SendPropertyChanged("PolimeryFazelab")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Shares a name stem with PolimeryFazelab but has no link to it in code. Setting either one
	''' leaves the other unchanged.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PolimeryFazelabNo", DbType:="NVarChar(100)")>  _
	Public Property PolimeryFazelabNo() As String
		Get
			Return Me._PolimeryFazelabNo
		End Get
		Set
			If (String.Equals(Me._PolimeryFazelabNo, value) = false) Then
				Me.SendPropertyChanging
				Me._PolimeryFazelabNo = value
				Me.SendPropertyChanged("PolimeryFazelabNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Each effective set raises exactly one changing/changed pair and there is no batching, so
	''' setting ten different properties raises up to ten pairs.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FazelabEstandard", DbType:="Int")>  _
	Public Property FazelabEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._FazelabEstandard
		End Get
		Set
			If (Me._FazelabEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FazelabEstandard = value
				Me.SendPropertyChanged("FazelabEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A separate column from Galvanize despite the similar name. Updating one leaves the other as
	''' it was.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GalvanizeSarmayesh", DbType:="Bit")>  _
	Public Property GalvanizeSarmayesh() As System.Nullable(Of Boolean)
		Get
			Return Me._GalvanizeSarmayesh
		End Get
		Set
			If (Me._GalvanizeSarmayesh.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GalvanizeSarmayesh = value
				Me.SendPropertyChanged("GalvanizeSarmayesh")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Several of these Bit columns may all be True at once, because the class does nothing to make
	''' them exclusive.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FoladiSiahSarmayesh", DbType:="Bit")>  _
	Public Property FoladiSiahSarmayesh() As System.Nullable(Of Boolean)
		Get
			Return Me._FoladiSiahSarmayesh
		End Get
		Set
			If (Me._FoladiSiahSarmayesh.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FoladiSiahSarmayesh = value
				Me.SendPropertyChanged("FoladiSiahSarmayesh")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Defaults to Nothing on a new object, so if it is never assigned the insert sends NULL, not
	''' False.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MesiSarmayesh", DbType:="Bit")>  _
	Public Property MesiSarmayesh() As System.Nullable(Of Boolean)
		Get
			Return Me._MesiSarmayesh
		End Get
		Set
			If (Me._MesiSarmayesh.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MesiSarmayesh = value
				Me.SendPropertyChanged("MesiSarmayesh")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Handlers that switch on the PropertyChanged name must match this exact spelling,
	''' "PolimerySarmayeshy".
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PolimerySarmayeshy", DbType:="Bit")>  _
	Public Property PolimerySarmayeshy() As System.Nullable(Of Boolean)
		Get
			Return Me._PolimerySarmayeshy
		End Get
		Set
			If (Me._PolimerySarmayeshy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PolimerySarmayeshy = value
				Me.SendPropertyChanged("PolimerySarmayeshy")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Comparison is ordinal, so strings that look alike but differ in any character, such as a
	''' trailing space, count as a change and raise both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PolimerySarmayeshNo", DbType:="NVarChar(100)")>  _
	Public Property PolimerySarmayeshNo() As String
		Get
			Return Me._PolimerySarmayeshNo
		End Get
		Set
			If (String.Equals(Me._PolimerySarmayeshNo, value) = false) Then
				Me.SendPropertyChanging
				Me._PolimerySarmayeshNo = value
				Me.SendPropertyChanged("PolimerySarmayeshNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' No default is applied: a new object inserts NULL here unless the caller assigns a number.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SarmayeshEstandard", DbType:="Int")>  _
	Public Property SarmayeshEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SarmayeshEstandard
		End Get
		Set
			If (Me._SarmayeshEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SarmayeshEstandard = value
				Me.SendPropertyChanged("SarmayeshEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The class does no arithmetic on this value and keeps nothing derived from it, so setting it
	''' affects no other property.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleMasrafyGaz", DbType:="Int")>  _
	Public Property LoleMasrafyGaz() As System.Nullable(Of Integer)
		Get
			Return Me._LoleMasrafyGaz
		End Get
		Set
			If (Me._LoleMasrafyGaz.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LoleMasrafyGaz = value
				Me.SendPropertyChanged("LoleMasrafyGaz")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Changes are held in memory only. Nothing reaches the database until the owning DataContext
	''' runs SubmitChanges.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleGazEstandard", DbType:="Int")>  _
	Public Property LoleGazEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._LoleGazEstandard
		End Get
		Set
			If (Me._LoleGazEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LoleGazEstandard = value
				Me.SendPropertyChanged("LoleGazEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Handlers run synchronously inside the setter. An exception thrown by a PropertyChanged
	''' handler comes out of this assignment after the field has already been written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RaiateSarfeJoeieEnerjhi", DbType:="Int")>  _
	Public Property RaiateSarfeJoeieEnerjhi() As System.Nullable(Of Integer)
		Get
			Return Me._RaiateSarfeJoeieEnerjhi
		End Get
		Set
			If (Me._RaiateSarfeJoeieEnerjhi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RaiateSarfeJoeieEnerjhi = value
				Me.SendPropertyChanged("RaiateSarfeJoeieEnerjhi")
			End If
		End Set
	End Property
	
	''' <summary>
	''' An exception thrown by a PropertyChanging handler, by contrast, stops the setter before the
	''' write and leaves the old value in place.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GorohBandieSakhtemanEnerjhy", DbType:="Int")>  _
	Public Property GorohBandieSakhtemanEnerjhy() As System.Nullable(Of Integer)
		Get
			Return Me._GorohBandieSakhtemanEnerjhy
		End Get
		Set
			If (Me._GorohBandieSakhtemanEnerjhy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GorohBandieSakhtemanEnerjhy = value
				Me.SendPropertyChanged("GorohBandieSakhtemanEnerjhy")
			End If
		End Set
	End Property
	
	''' <summary>
	''' No code links this to SokhtMasrafiNo or SokhtMasrafyEstandard. The three are set and tracked
	''' independently.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SokhtMasrafy", DbType:="Int")>  _
	Public Property SokhtMasrafy() As System.Nullable(Of Integer)
		Get
			Return Me._SokhtMasrafy
		End Get
		Set
			If (Me._SokhtMasrafy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SokhtMasrafy = value
				Me.SendPropertyChanged("SokhtMasrafy")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This column and the other NVarChar(50) ones hold at most 50 characters, half the 100 allowed
	''' for NoePolimery and the similar text columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SokhtMasrafiNo", DbType:="NVarChar(50)")>  _
	Public Property SokhtMasrafiNo() As String
		Get
			' Returns Nothing when no text was assigned or loaded, and an empty string only if one
			' was stored.
			Return Me._SokhtMasrafiNo
		End Get
		Set
			If (String.Equals(Me._SokhtMasrafiNo, value) = false) Then
				Me.SendPropertyChanging
				Me._SokhtMasrafiNo = value
				Me.SendPropertyChanged("SokhtMasrafiNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Bound controls receive "SokhtMasrafyEstandard" in PropertyChanged and reread the value
	''' through this getter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SokhtMasrafyEstandard", DbType:="Int")>  _
	Public Property SokhtMasrafyEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SokhtMasrafyEstandard
		End Get
		Set
			If (Me._SokhtMasrafyEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SokhtMasrafyEstandard = value
				Me.SendPropertyChanged("SokhtMasrafyEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' 50-character text column. A 51-character value is accepted by this setter and rejected only
	''' when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemGarmayesh", DbType:="NVarChar(50)")>  _
	Public Property SystemGarmayesh() As String
		Get
			Return Me._SystemGarmayesh
		End Get
		Set
			If (String.Equals(Me._SystemGarmayesh, value) = false) Then
				Me.SendPropertyChanging
				Me._SystemGarmayesh = value
				Me.SendPropertyChanged("SystemGarmayesh")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Compared with Equals on Nullable(Of Integer), so 7 over 7 is ignored while 7 over Nothing
	''' raises both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemGarmayeshNo", DbType:="Int")>  _
	Public Property SystemGarmayeshNo() As System.Nullable(Of Integer)
		Get
			Return Me._SystemGarmayeshNo
		End Get
		Set
			If (Me._SystemGarmayeshNo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemGarmayeshNo = value
				Me.SendPropertyChanged("SystemGarmayeshNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' An independent nullable Int. The class sets no value here when related members change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemGarmayeshEstandard", DbType:="Int")>  _
	Public Property SystemGarmayeshEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SystemGarmayeshEstandard
		End Get
		Set
			If (Me._SystemGarmayeshEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemGarmayeshEstandard = value
				Me.SendPropertyChanged("SystemGarmayeshEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' An Int column, whereas SystemGarmayesh above is text, so the two similarly named members are
	''' compared by different rules: numeric Equals here and ordinal String.Equals there.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemSarmayesh", DbType:="Int")>  _
	Public Property SystemSarmayesh() As System.Nullable(Of Integer)
		Get
			Return Me._SystemSarmayesh
		End Get
		Set
			If (Me._SystemSarmayesh.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemSarmayesh = value
				Me.SendPropertyChanged("SystemSarmayesh")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text partner of the Int column SystemSarmayesh. String.Equals treats Nothing and an empty
	''' string as different, so switching between them marks the row changed.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemSarmayeshNo", DbType:="NVarChar(50)")>  _
	Public Property SystemSarmayeshNo() As String
		Get
			Return Me._SystemSarmayeshNo
		End Get
		Set
			If (String.Equals(Me._SystemSarmayeshNo, value) = false) Then
				Me.SendPropertyChanging
				Me._SystemSarmayeshNo = value
				Me.SendPropertyChanged("SystemSarmayeshNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemSarmayeshEstandard", DbType:="Int")>  _
	Public Property SystemSarmayeshEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SystemSarmayeshEstandard
		End Get
		Set
			' Equals on Nullable(Of Integer) first compares HasValue and then the stored numbers,
			' so two Nothing values are equal and Nothing never equals 0.
			If (Me._SystemSarmayeshEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemSarmayeshEstandard = value
				Me.SendPropertyChanged("SystemSarmayeshEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Covers the full Integer range. The value is written to the row only when SubmitChanges runs.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemEntegalGarmasarma", DbType:="Int")>  _
	Public Property SystemEntegalGarmasarma() As System.Nullable(Of Integer)
		Get
			Return Me._SystemEntegalGarmasarma
		End Get
		Set
			If (Me._SystemEntegalGarmasarma.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemEntegalGarmasarma = value
				Me.SendPropertyChanged("SystemEntegalGarmasarma")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemEntegalGarmasarmaEstandard", DbType:="Int")>  _
	Public Property SystemEntegalGarmasarmaEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SystemEntegalGarmasarmaEstandard
		End Get
		Set
			' The name passed on is the full property name, so listeners must not expect a
			' shortened form.
			If (Me._SystemEntegalGarmasarmaEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemEntegalGarmasarmaEstandard = value
				Me.SendPropertyChanged("SystemEntegalGarmasarmaEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing is inserted as NULL for a new object unless a number is assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemDafeZobale", DbType:="Int")>  _
	Public Property SystemDafeZobale() As System.Nullable(Of Integer)
		Get
			Return Me._SystemDafeZobale
		End Get
		Set
			If (Me._SystemDafeZobale.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemDafeZobale = value
				Me.SendPropertyChanged("SystemDafeZobale")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar stores Unicode text, so any characters a String holds fit, within the 50-character
	''' limit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemDafeZobaleNo", DbType:="NVarChar(50)")>  _
	Public Property SystemDafeZobaleNo() As String
		Get
			Return Me._SystemDafeZobaleNo
		End Get
		Set
			If (String.Equals(Me._SystemDafeZobaleNo, value) = false) Then
				Me.SendPropertyChanging
				Me._SystemDafeZobaleNo = value
				Me.SendPropertyChanged("SystemDafeZobaleNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Setting this raises events only for its own name, and other members sharing the
	''' SystemDafeZobale stem raise nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemDafeZobaleEstandard", DbType:="Int")>  _
	Public Property SystemDafeZobaleEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SystemDafeZobaleEstandard
		End Get
		Set
			If (Me._SystemDafeZobaleEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemDafeZobaleEstandard = value
				Me.SendPropertyChanged("SystemDafeZobaleEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Example: setting True, then False, then True again raises three changing/changed pairs, even
	''' though the final value equals the first.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GergereVaShilank", DbType:="Bit")>  _
	Public Property GergereVaShilank() As System.Nullable(Of Boolean)
		Get
			Return Me._GergereVaShilank
		End Get
		Set
			If (Me._GergereVaShilank.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GergereVaShilank = value
				Me.SendPropertyChanged("GergereVaShilank")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The getter returns a copy of the Nullable structure, so nothing a caller does with the
	''' returned value changes this field.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AbfeshanOtomatik", DbType:="Bit")>  _
	Public Property AbfeshanOtomatik() As System.Nullable(Of Boolean)
		Get
			Return Me._AbfeshanOtomatik
		End Get
		Set
			If (Me._AbfeshanOtomatik.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._AbfeshanOtomatik = value
				Me.SendPropertyChanged("AbfeshanOtomatik")
			End If
		End Set
	End Property
	
	''' <summary>
	''' With Nothing stored, both If x = True and If x = False skip their branches in Visual Basic,
	''' because each comparison yields Nothing. Callers test HasValue to handle that case.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KapsolEtfayeHarig", DbType:="Bit")>  _
	Public Property KapsolEtfayeHarig() As System.Nullable(Of Boolean)
		Get
			Return Me._KapsolEtfayeHarig
		End Get
		Set
			If (Me._KapsolEtfayeHarig.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._KapsolEtfayeHarig = value
				Me.SendPropertyChanged("KapsolEtfayeHarig")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Not linked to AtashfeshanSayeNo in code. Clearing this to Nothing or False leaves the text
	''' field as it was.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AtashneshanySayer", DbType:="Bit")>  _
	Public Property AtashneshanySayer() As System.Nullable(Of Boolean)
		Get
			Return Me._AtashneshanySayer
		End Get
		Set
			If (Me._AtashneshanySayer.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._AtashneshanySayer = value
				Me.SendPropertyChanged("AtashneshanySayer")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The property and its field keep the spelling AtashfeshanSayeNo, which differs from
	''' AtashneshanySayer. Code that refers to it by string must use this exact spelling.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AtashfeshanSayeNo", DbType:="NVarChar(50)")>  _
	Public Property AtashfeshanSayeNo() As String
		Get
			Return Me._AtashfeshanSayeNo
		End Get
		Set
			If (String.Equals(Me._AtashfeshanSayeNo, value) = false) Then
				Me.SendPropertyChanging
				Me._AtashfeshanSayeNo = value
				Me.SendPropertyChanged("AtashfeshanSayeNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Assigning the same number twice raises events only on the first assignment.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AtashneshanyEstandard", DbType:="Int")>  _
	Public Property AtashneshanyEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._AtashneshanyEstandard
		End Get
		Set
			If (Me._AtashneshanyEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._AtashneshanyEstandard = value
				Me.SendPropertyChanged("AtashneshanyEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Bit column. LINQ to SQL reads a database NULL into Nothing through the Storage field without
	''' calling this setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hidroliki", DbType:="Bit")>  _
	Public Property Hidroliki() As System.Nullable(Of Boolean)
		Get
			Return Me._Hidroliki
		End Get
		Set
			If (Me._Hidroliki.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Hidroliki = value
				Me.SendPropertyChanged("Hidroliki")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Kabli and Hidroliki are separate columns, and the class allows both to be True, both False
	''' or both Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kabli", DbType:="Bit")>  _
	Public Property Kabli() As System.Nullable(Of Boolean)
		Get
			Return Me._Kabli
		End Get
		Set
			If (Me._Kabli.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kabli = value
				Me.SendPropertyChanged("Kabli")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Assigning Nothing over False is a change: both events fire and the row will send NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Barbar", DbType:="Bit")>  _
	Public Property Barbar() As System.Nullable(Of Boolean)
		Get
			Return Me._Barbar
		End Get
		Set
			If (Me._Barbar.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Barbar = value
				Me.SendPropertyChanged("Barbar")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reading through this getter during a PropertyChanging handler still returns the old value,
	''' since the field is written only after that event.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NafarBar", DbType:="Bit")>  _
	Public Property NafarBar() As System.Nullable(Of Boolean)
		Get
			Return Me._NafarBar
		End Get
		Set
			If (Me._NafarBar.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._NafarBar = value
				Me.SendPropertyChanged("NafarBar")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column. The class applies no lower or upper bound beyond Integer's own range.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AsansorEstandard", DbType:="Int")>  _
	Public Property AsansorEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._AsansorEstandard
		End Get
		Set
			If (Me._AsansorEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._AsansorEstandard = value
				Me.SendPropertyChanged("AsansorEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' During a PropertyChanged handler, this getter already returns the new value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Estakhr", DbType:="Bit")>  _
	Public Property Estakhr() As System.Nullable(Of Boolean)
		Get
			Return Me._Estakhr
		End Get
		Set
			If (Me._Estakhr.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Estakhr = value
				Me.SendPropertyChanged("Estakhr")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Default Nothing; a record created in code and inserted without setting this stores NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sona", DbType:="Bit")>  _
	Public Property Sona() As System.Nullable(Of Boolean)
		Get
			Return Me._Sona
		End Get
		Set
			If (Me._Sona.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Sona = value
				Me.SendPropertyChanged("Sona")
			End If
		End Set
	End Property
	
	''' <summary>
	''' When no handlers are attached, a change still updates the field; the two Send methods simply
	''' raise nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jakozi", DbType:="Bit")>  _
	Public Property Jakozi() As System.Nullable(Of Boolean)
		Get
			Return Me._Jakozi
		End Get
		Set
			If (Me._Jakozi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Jakozi = value
				Me.SendPropertyChanged("Jakozi")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter only compares values, so True over True is cheap and raises nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TasvieKhaneAb", DbType:="Bit")>  _
	Public Property TasvieKhaneAb() As System.Nullable(Of Boolean)
		Get
			Return Me._TasvieKhaneAb
		End Get
		Set
			If (Me._TasvieKhaneAb.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TasvieKhaneAb = value
				Me.SendPropertyChanged("TasvieKhaneAb")
			End If
		End Set
	End Property
	
	''' <summary>
	''' An independent Bit column. Setting it does not touch TasvieKhaneAb.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TasvieKhaneyeFazelab", DbType:="Bit")>  _
	Public Property TasvieKhaneyeFazelab() As System.Nullable(Of Boolean)
		Get
			Return Me._TasvieKhaneyeFazelab
		End Get
		Set
			If (Me._TasvieKhaneyeFazelab.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TasvieKhaneyeFazelab = value
				Me.SendPropertyChanged("TasvieKhaneyeFazelab")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Example: 15 over 12 raises PropertyChanging, stores 15, then raises PropertyChanged with
	''' "LoleGozaryBarg".
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleGozaryBarg", DbType:="Int")>  _
	Public Property LoleGozaryBarg() As System.Nullable(Of Integer)
		Get
			Return Me._LoleGozaryBarg
		End Get
		Set
			If (Me._LoleGozaryBarg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LoleGozaryBarg = value
				Me.SendPropertyChanged("LoleGozaryBarg")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The property keeps the spelling LoeGozaryEstandard, and its field, Storage string and event
	''' name all use that same spelling.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoeGozaryEstandard", DbType:="Int")>  _
	Public Property LoeGozaryEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._LoeGozaryEstandard
		End Get
		Set
			If (Me._LoeGozaryEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LoeGozaryEstandard = value
				Me.SendPropertyChanged("LoeGozaryEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int. Nothing over Nothing is equal under Equals, so clearing an already empty value
	''' raises nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleGozaryRaveshKar", DbType:="Int")>  _
	Public Property LoleGozaryRaveshKar() As System.Nullable(Of Integer)
		Get
			Return Me._LoleGozaryRaveshKar
		End Get
		Set
			If (Me._LoleGozaryRaveshKar.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LoleGozaryRaveshKar = value
				Me.SendPropertyChanged("LoleGozaryRaveshKar")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column with no default in this class; a new record inserts NULL unless a value is
	''' assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SimKeshyVaKablKeshy", DbType:="Int")>  _
	Public Property SimKeshyVaKablKeshy() As System.Nullable(Of Integer)
		Get
			Return Me._SimKeshyVaKablKeshy
		End Get
		Set
			If (Me._SimKeshyVaKablKeshy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SimKeshyVaKablKeshy = value
				Me.SendPropertyChanged("SimKeshyVaKablKeshy")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Changing this raises events only for "SystemRoshanaey". SystemRoshanaeyMoshat and its
	''' related members are separate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemRoshanaey", DbType:="Int")>  _
	Public Property SystemRoshanaey() As System.Nullable(Of Integer)
		Get
			Return Me._SystemRoshanaey
		End Get
		Set
			If (Me._SystemRoshanaey.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemRoshanaey = value
				Me.SendPropertyChanged("SystemRoshanaey")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Any Integer, including 0 and negative numbers, is stored exactly as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemRoshanaeyMoshat", DbType:="Int")>  _
	Public Property SystemRoshanaeyMoshat() As System.Nullable(Of Integer)
		Get
			Return Me._SystemRoshanaeyMoshat
		End Get
		Set
			If (Me._SystemRoshanaeyMoshat.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemRoshanaeyMoshat = value
				Me.SendPropertyChanged("SystemRoshanaeyMoshat")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text column of up to 50 characters. Example: a 50-character string submits as is, while 51
	''' characters fail at SubmitChanges.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemRoshanaeyMoshatNo", DbType:="NVarChar(50)")>  _
	Public Property SystemRoshanaeyMoshatNo() As String
		Get
			Return Me._SystemRoshanaeyMoshatNo
		End Get
		Set
			If (String.Equals(Me._SystemRoshanaeyMoshatNo, value) = false) Then
				Me.SendPropertyChanging
				Me._SystemRoshanaeyMoshatNo = value
				Me.SendPropertyChanged("SystemRoshanaeyMoshatNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Assigned independently of SystemRoshanaeyMoshat and SystemRoshanaeyMoshatNo, so the three
	''' may disagree.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemRoshanaeyMoshatEstandard", DbType:="Int")>  _
	Public Property SystemRoshanaeyMoshatEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SystemRoshanaeyMoshatEstandard
		End Get
		Set
			If (Me._SystemRoshanaeyMoshatEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemRoshanaeyMoshatEstandard = value
				Me.SendPropertyChanged("SystemRoshanaeyMoshatEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int column. Callers that read it as a number use HasValue or GetValueOrDefault,
	''' which gives 0 for Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Piriz", DbType:="Int")>  _
	Public Property Piriz() As System.Nullable(Of Integer)
		Get
			Return Me._Piriz
		End Get
		Set
			If (Me._Piriz.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Piriz = value
				Me.SendPropertyChanged("Piriz")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Repeating an assignment with the same number raises nothing and leaves change tracking
	''' untouched.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PirizEstandard", DbType:="Int")>  _
	Public Property PirizEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._PirizEstandard
		End Get
		Set
			If (Me._PirizEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PirizEstandard = value
				Me.SendPropertyChanged("PirizEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' An Int column, so this setter compares numbers with Equals rather than strings with
	''' String.Equals.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PirizNo", DbType:="Int")>  _
	Public Property PirizNo() As System.Nullable(Of Integer)
		Get
			Return Me._PirizNo
		End Get
		Set
			If (Me._PirizNo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PirizNo = value
				Me.SendPropertyChanged("PirizNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Example: Nothing over 3 raises both events, and on submit the column is set to NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MadarRoshanaeyVaPiriz", DbType:="Int")>  _
	Public Property MadarRoshanaeyVaPiriz() As System.Nullable(Of Integer)
		Get
			Return Me._MadarRoshanaeyVaPiriz
		End Get
		Set
			If (Me._MadarRoshanaeyVaPiriz.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MadarRoshanaeyVaPiriz = value
				Me.SendPropertyChanged("MadarRoshanaeyVaPiriz")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column; no code here ties it to other members.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemEtesalZamin", DbType:="Int")>  _
	Public Property SystemEtesalZamin() As System.Nullable(Of Integer)
		Get
			Return Me._SystemEtesalZamin
		End Get
		Set
			If (Me._SystemEtesalZamin.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemEtesalZamin = value
				Me.SendPropertyChanged("SystemEtesalZamin")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as a 32-bit integer; the largest value it accepts is 2,147,483,647.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BargGir", DbType:="Int")>  _
	Public Property BargGir() As System.Nullable(Of Integer)
		Get
			Return Me._BargGir
		End Get
		Set
			If (Me._BargGir.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BargGir = value
				Me.SendPropertyChanged("BargGir")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Set separately from BargGir, so either may hold a value while the other is Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BargGirEstandard", DbType:="Int")>  _
	Public Property BargGirEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._BargGirEstandard
		End Get
		Set
			If (Me._BargGirEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BargGirEstandard = value
				Me.SendPropertyChanged("BargGirEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int. Setting 0 over Nothing is a change and raises both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemDarbazKon", DbType:="Int")>  _
	Public Property SystemDarbazKon() As System.Nullable(Of Integer)
		Get
			Return Me._SystemDarbazKon
		End Get
		Set
			If (Me._SystemDarbazKon.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemDarbazKon = value
				Me.SendPropertyChanged("SystemDarbazKon")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The name keeps the spelling SystemDarbazKno, which differs from SystemDarbazKon, in field,
	''' Storage and event string alike.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemDarbazKnoNoeKablKeshy", DbType:="Int")>  _
	Public Property SystemDarbazKnoNoeKablKeshy() As System.Nullable(Of Integer)
		Get
			Return Me._SystemDarbazKnoNoeKablKeshy
		End Get
		Set
			If (Me._SystemDarbazKnoNoeKablKeshy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemDarbazKnoNoeKablKeshy = value
				Me.SendPropertyChanged("SystemDarbazKnoNoeKablKeshy")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column. Negative numbers are stored as given, since no check limits the range.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemElamHarig", DbType:="Int")>  _
	Public Property SystemElamHarig() As System.Nullable(Of Integer)
		Get
			Return Me._SystemElamHarig
		End Get
		Set
			If (Me._SystemElamHarig.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemElamHarig = value
				Me.SendPropertyChanged("SystemElamHarig")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Tracked on its own, so changing SystemElamHarig leaves this as it was.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemElamHarigEstandard", DbType:="Int")>  _
	Public Property SystemElamHarigEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SystemElamHarigEstandard
		End Get
		Set
			If (Me._SystemElamHarigEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemElamHarigEstandard = value
				Me.SendPropertyChanged("SystemElamHarigEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Example: 1 over 2 raises both events, while 2 over 2 does nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemBazShoDarbMashinRo", DbType:="Int")>  _
	Public Property SystemBazShoDarbMashinRo() As System.Nullable(Of Integer)
		Get
			Return Me._SystemBazShoDarbMashinRo
		End Get
		Set
			If (Me._SystemBazShoDarbMashinRo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemBazShoDarbMashinRo = value
				Me.SendPropertyChanged("SystemBazShoDarbMashinRo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The PropertyChanged name is the full property name, "SystemBazShoDarbMashinRoEstandard".
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemBazShoDarbMashinRoEstandard", DbType:="Int")>  _
	Public Property SystemBazShoDarbMashinRoEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SystemBazShoDarbMashinRoEstandard
		End Get
		Set
			If (Me._SystemBazShoDarbMashinRoEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemBazShoDarbMashinRoEstandard = value
				Me.SendPropertyChanged("SystemBazShoDarbMashinRoEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column, while AifonNo beside it is text; each is compared by its own rule.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Aifon", DbType:="Int")>  _
	Public Property Aifon() As System.Nullable(Of Integer)
		Get
			Return Me._Aifon
		End Get
		Set
			If (Me._Aifon.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Aifon = value
				Me.SendPropertyChanged("Aifon")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text column of up to 50 characters; Nothing and an empty string are separate values here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AifonNo", DbType:="NVarChar(50)")>  _
	Public Property AifonNo() As String
		Get
			Return Me._AifonNo
		End Get
		Set
			If (String.Equals(Me._AifonNo, value) = false) Then
				Me.SendPropertyChanging
				Me._AifonNo = value
				Me.SendPropertyChanged("AifonNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int with no default; a new record inserts NULL unless set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AifonEstandard", DbType:="Int")>  _
	Public Property AifonEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._AifonEstandard
		End Get
		Set
			If (Me._AifonEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._AifonEstandard = value
				Me.SendPropertyChanged("AifonEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Example: Nothing over Nothing raises nothing, and 0 over Nothing raises both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Anten", DbType:="Int")>  _
	Public Property Anten() As System.Nullable(Of Integer)
		Get
			Return Me._Anten
		End Get
		Set
			If (Me._Anten.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Anten = value
				Me.SendPropertyChanged("Anten")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Independent of Anten; each has its own field, events and column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AntenEstandard", DbType:="Int")>  _
	Public Property AntenEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._AntenEstandard
		End Get
		Set
			If (Me._AntenEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._AntenEstandard = value
				Me.SendPropertyChanged("AntenEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The lower-case name is kept as it stands in the Storage field and the event string.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_telfon", DbType:="Int")>  _
	Public Property telfon() As System.Nullable(Of Integer)
		Get
			Return Me._telfon
		End Get
		Set
			If (Me._telfon.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._telfon = value
				Me.SendPropertyChanged("telfon")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column; the class performs no calculation with it or with telfon.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KhatTelfonHarVahed", DbType:="Int")>  _
	Public Property KhatTelfonHarVahed() As System.Nullable(Of Integer)
		Get
			Return Me._KhatTelfonHarVahed
		End Get
		Set
			If (Me._KhatTelfonHarVahed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._KhatTelfonHarVahed = value
				Me.SendPropertyChanged("KhatTelfonHarVahed")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int. Reading .Value while it holds Nothing throws InvalidOperationException.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemSoti", DbType:="Int")>  _
	Public Property SystemSoti() As System.Nullable(Of Integer)
		Get
			Return Me._SystemSoti
		End Get
		Set
			If (Me._SystemSoti.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemSoti = value
				Me.SendPropertyChanged("SystemSoti")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The property uses the spelling SotyHarVahed, while the Estandard member below uses
	''' SotiHarVahed. Code that names either by string must match its exact spelling.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemSotyHarVahed", DbType:="Int")>  _
	Public Property SystemSotyHarVahed() As System.Nullable(Of Integer)
		Get
			Return Me._SystemSotyHarVahed
		End Get
		Set
			If (Me._SystemSotyHarVahed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemSotyHarVahed = value
				Me.SendPropertyChanged("SystemSotyHarVahed")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Set independently of SystemSotyHarVahed, so the pair may disagree.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SystemSotiHarVahedEstandard", DbType:="Int")>  _
	Public Property SystemSotiHarVahedEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SystemSotiHarVahedEstandard
		End Get
		Set
			If (Me._SystemSotiHarVahedEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SystemSotiHarVahedEstandard = value
				Me.SendPropertyChanged("SystemSotiHarVahedEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' 100-character text column with a lower-case first letter, kept as it stands in the Storage
	''' field and the event string.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_systemHefazatTasviri", DbType:="NVarChar(100)")>  _
	Public Property systemHefazatTasviri() As String
		Get
			Return Me._systemHefazatTasviri
		End Get
		Set
			If (String.Equals(Me._systemHefazatTasviri, value) = false) Then
				Me.SendPropertyChanging
				Me._systemHefazatTasviri = value
				Me.SendPropertyChanged("systemHefazatTasviri")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Bit column; Nothing, True and False each raise events when they replace a different value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShabakeyeComputery", DbType:="Bit")>  _
	Public Property ShabakeyeComputery() As System.Nullable(Of Boolean)
		Get
			Return Me._ShabakeyeComputery
		End Get
		Set
			If (Me._ShabakeyeComputery.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ShabakeyeComputery = value
				Me.SendPropertyChanged("ShabakeyeComputery")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Assigning False over Nothing marks the row changed, even though a bound check box may look
	''' the same for both.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HefazatTasviriDozdGir", DbType:="Bit")>  _
	Public Property HefazatTasviriDozdGir() As System.Nullable(Of Boolean)
		Get
			Return Me._HefazatTasviriDozdGir
		End Get
		Set
			If (Me._HefazatTasviriDozdGir.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._HefazatTasviriDozdGir = value
				Me.SendPropertyChanged("HefazatTasviriDozdGir")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Not linked to TajhizatEzafySayerNo in code; clearing one leaves the other's text in place.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TajhizatEzafySayer", DbType:="Bit")>  _
	Public Property TajhizatEzafySayer() As System.Nullable(Of Boolean)
		Get
			Return Me._TajhizatEzafySayer
		End Get
		Set
			If (Me._TajhizatEzafySayer.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TajhizatEzafySayer = value
				Me.SendPropertyChanged("TajhizatEzafySayer")
			End If
		End Set
	End Property
	
	''' <summary>
	''' 100-character text; a 101-character string passes this setter and fails only at submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TajhizatEzafySayerNo", DbType:="NVarChar(100)")>  _
	Public Property TajhizatEzafySayerNo() As String
		Get
			Return Me._TajhizatEzafySayerNo
		End Get
		Set
			If (String.Equals(Me._TajhizatEzafySayerNo, value) = false) Then
				Me.SendPropertyChanging
				Me._TajhizatEzafySayerNo = value
				Me.SendPropertyChanged("TajhizatEzafySayerNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int tracked independently of the two TajhizatEzafy members above.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TajhizatEzafyEstandard", DbType:="Int")>  _
	Public Property TajhizatEzafyEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._TajhizatEzafyEstandard
		End Get
		Set
			If (Me._TajhizatEzafyEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TajhizatEzafyEstandard = value
				Me.SendPropertyChanged("TajhizatEzafyEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' TakKontor and KontorMojaza are separate columns, and the class allows both to be True at
	''' once.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TakKontor", DbType:="Bit")>  _
	Public Property TakKontor() As System.Nullable(Of Boolean)
		Get
			Return Me._TakKontor
		End Get
		Set
			If (Me._TakKontor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TakKontor = value
				Me.SendPropertyChanged("TakKontor")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Example: True over Nothing raises both events and sends 1 on submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KontorMojaza", DbType:="Bit")>  _
	Public Property KontorMojaza() As System.Nullable(Of Boolean)
		Get
			Return Me._KontorMojaza
		End Get
		Set
			If (Me._KontorMojaza.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._KontorMojaza = value
				Me.SendPropertyChanged("KontorMojaza")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as text, not as a number. "1" and " 1" are different values to this setter and to the
	''' database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Faz", DbType:="NVarChar(50)")>  _
	Public Property Faz() As String
		Get
			Return Me._Faz
		End Get
		Set
			If (String.Equals(Me._Faz, value) = false) Then
				Me.SendPropertyChanging
				Me._Faz = value
				Me.SendPropertyChanged("Faz")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text column; numeric-looking input such as "25" is stored and compared as a string, so "25"
	''' and "025" differ.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Amper", DbType:="NVarChar(50)")>  _
	Public Property Amper() As String
		Get
			Return Me._Amper
		End Get
		Set
			If (String.Equals(Me._Amper, value) = false) Then
				Me.SendPropertyChanging
				Me._Amper = value
				Me.SendPropertyChanged("Amper")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column holding any Integer; the class applies no bounds.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Movaled", DbType:="Int")>  _
	Public Property Movaled() As System.Nullable(Of Integer)
		Get
			Return Me._Movaled
		End Get
		Set
			If (Me._Movaled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Movaled = value
				Me.SendPropertyChanged("Movaled")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Tracked separately from Movaled; setting one raises no events for the other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MovaledEstandard", DbType:="Int")>  _
	Public Property MovaledEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._MovaledEstandard
		End Get
		Set
			If (Me._MovaledEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MovaledEstandard = value
				Me.SendPropertyChanged("MovaledEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int. Clearing it to Nothing is how a stored number is removed; assigning 0 stores
	''' zero.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CheragKhatarBalateSakhteman", DbType:="Int")>  _
	Public Property CheragKhatarBalateSakhteman() As System.Nullable(Of Integer)
		Get
			Return Me._CheragKhatarBalateSakhteman
		End Get
		Set
			If (Me._CheragKhatarBalateSakhteman.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CheragKhatarBalateSakhteman = value
				Me.SendPropertyChanged("CheragKhatarBalateSakhteman")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The event string repeats the full property name exactly, so name-based handlers must match
	''' it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CheragKhatarBalateSakhtemanEstandard", DbType:="Int")>  _
	Public Property CheragKhatarBalateSakhtemanEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._CheragKhatarBalateSakhtemanEstandard
		End Get
		Set
			If (Me._CheragKhatarBalateSakhtemanEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CheragKhatarBalateSakhtemanEstandard = value
				Me.SendPropertyChanged("CheragKhatarBalateSakhtemanEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Example: 2 over Nothing raises both events, and 2 over 2 does nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SaegeGir", DbType:="Int")>  _
	Public Property SaegeGir() As System.Nullable(Of Integer)
		Get
			Return Me._SaegeGir
		End Get
		Set
			If (Me._SaegeGir.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SaegeGir = value
				Me.SendPropertyChanged("SaegeGir")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column with no default; a new record inserts NULL unless assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SaegeGirEstandard", DbType:="Int")>  _
	Public Property SaegeGirEstandard() As System.Nullable(Of Integer)
		Get
			Return Me._SaegeGirEstandard
		End Get
		Set
			If (Me._SaegeGirEstandard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SaegeGirEstandard = value
				Me.SendPropertyChanged("SaegeGirEstandard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' 50-character text; the class gives it no special handling beyond the standard setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild1", DbType:="NVarChar(50)")>  _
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
	
	''' <summary>
	''' Same rules as fild1: ordinal comparison, and Nothing is distinct from an empty string.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild2", DbType:="NVarChar(50)")>  _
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
	
	''' <summary>
	''' Stored unchanged; a 60-character value is accepted here and fails at SubmitChanges.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild3", DbType:="NVarChar(50)")>  _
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
	
	''' <summary>
	''' Nullable Int, compared with Equals, so 0 and Nothing are different values.
	''' </summary>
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
	
	''' <summary>
	''' Any Integer is accepted; Nothing inserts NULL on a new record.
	''' </summary>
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
	
	''' <summary>
	''' Same setter pattern; the event name "fild6" is what bound controls use to refresh.
	''' </summary>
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
	''' One-to-one link to the case. ParvandeID here is both this table's primary key and the
	''' foreign key to tblParvande.ParvandeID, so a case has at most one such record. DeleteOnNull
	''' makes removing the parent reference delete this row. The CASCADE rule describes the database
	''' constraint used when the schema is generated.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblParvande_tblParvandeTajhizatTasisat", Storage:="_tblParvande", ThisKey:="ParvandeID", OtherKey:="ParvandeID", IsForeignKey:=true, DeleteOnNull:=true, DeleteRule:="CASCADE")>  _
	Public Property tblParvande() As tblParvande
		Get
			' Returns whatever the reference holds. For a record loaded through a DataContext with
			' deferred loading, the first read may run a query for the parent case.
			Return Me._tblParvande.Entity
		End Get
		Set
			' Swaps the parent in a fixed order: detach the old parent, attach the new one, then
			' copy its key. The second test lets the first assignment through even when it matches
			' the current value, so the reference gets marked as assigned.
			Dim previousValue As tblParvande = Me._tblParvande.Entity
			' Object.Equals returns True for two Nothing values and for the same instance, so
			' reassigning the current parent after the first assignment does nothing.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblParvande.HasLoadedOrAssignedValue = false)) Then
				' Announced once, before any part of the swap, so a tracker sees the state before
				' either the old parent is detached or the new one attached.
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before the old parent's back reference. If the
					' parent's setter calls back here with Nothing, the guard above then sees
					' Nothing equal to Nothing on an assigned reference and returns, so the two
					' setters do not recurse.
					Me._tblParvande.Entity = Nothing
					' Clears the old parent's one-to-one back reference so it no longer points at
					' this record.
					previousValue.tblParvandeTajhizatTasisat = Nothing
				End If
				' The new parent is stored before its back reference is set. A call back here with
				' the same parent then finds the values equal and does nothing.
				Me._tblParvande.Entity = value
				' The key is copied only after the back reference is set, so the last write to
				' _ParvandeID in this block is the new parent's key.
				If ((value Is Nothing)  _
							= false) Then
					' Sets the new parent's one-to-one back reference to this record.
					value.tblParvandeTajhizatTasisat = Me
					' Writes the field directly, not through ParvandeID. That setter throws once
					' the reference is assigned, which it now is. This keeps the key equal to the
					' parent's ParvandeID.
					Me._ParvandeID = value.ParvandeID
				Else
					' With no parent, the key falls to 0. DeleteOnNull on the association marks
					' this row for deletion when changes are submitted, so clearing the parent
					' deletes the record rather than orphaning it.
					Me._ParvandeID = CType(Nothing,Integer)
				End If
				' A parent swap raises one changing/changed pair named "tblParvande". No
				' "ParvandeID" change is announced even though the key field moved.
				Me.SendPropertyChanged("tblParvande")
			End If
		End Set
	End Property
	
    ''' <summary>
    ''' Raised with the shared empty argument instance; see SendPropertyChanging.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
    ''' <summary>
    ''' Raised with the changed property's name; see SendPropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Each setter calls this before writing its field, so a tracker listening here can capture the
	''' row's values as they were before the first edit. Moving the call after the assignment would
	''' record the new value as the original.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the compiler-made backing field of the event. It is Nothing
		' when no handler is attached, and then nothing is raised.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			' Passes the shared instance, so no argument object is created for each change.
			RaiseEvent PropertyChanging(Me, tblParvandeTajhizatTasisat.emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after the field is written. Unlike the changing event, it carries the property name,
	''' which data binding uses to refresh the matching control.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' The check skips allocating event arguments when nobody listens.
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' A new argument object for each call carries the name passed by the setter, which
			' must match the property being announced.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
