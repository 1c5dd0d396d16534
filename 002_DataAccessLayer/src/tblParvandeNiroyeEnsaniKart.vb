Option Strict On
Option Explicit On


Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Maps one row of dbo.tblParvandeNiroyeEnsaniKart, one project file keyed by ParvandeID. Every
''' column property uses the same setter. It compares with the stored value, then raises Changing,
''' writes the field, and raises Changed. When the value is equal, nothing happens. Implementing
''' INotifyPropertyChanging lets the DataContext wait to copy a row's original values until its
''' first change.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblParvandeNiroyeEnsaniKart")>  _
Public Class tblParvandeNiroyeEnsaniKart
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This one instance, with an empty property name, is sent for every property of every row.
    ''' PropertyChanging listeners cannot tell which member is about to change; the change tracker
    ''' only needs the signal. The args carry no per-call data, so one shared instance serves all
    ''' rows.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' LINQ to SQL fills this field directly through Storage when loading a row, bypassing the
    ''' ParvandeID setter.
    ''' </summary>
    Private _ParvandeID As Integer
    
    ''' <summary>
    ''' Each trade in this first group has three columns: an OK flag, a Namexanevadegi string and a
    ''' ShomareKart string. Nothing in this class ties them together. OK can be True while the name
    ''' or card is Nothing, and clearing OK leaves the strings as they were.
    ''' </summary>
    Private _MilgerdgozariOK As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' This field starts as Nothing because nothing in the class assigns it at construction. A new
    ''' object whose name is never set therefore inserts NULL. Assigning "" through the property is
    ''' the only way to store an empty string here.
    ''' </summary>
    Private _MilgerdgozariNamexanevadegi As String
    
    ''' <summary>
    ''' The card column holds at most 20 characters, while the name beside it holds 50. A
    ''' 25-character string that fits MilgerdgozariNamexanevadegi is too long for this one.
    ''' </summary>
    Private _MilgerdgozariShomareKart As String
    
    ''' <summary>
    ''' Every OK field starts as Nothing, so a newly inserted row carries NULL, not 0, in each flag
    ''' that was never assigned. Readers cannot tell an unset flag from one cleared to Nothing.
    ''' </summary>
    Private _GalebbandiOK As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' On load, a NULL column arrives here as Nothing and an empty column as "". Code that wants
    ''' both to mean "no name" has to test for each.
    ''' </summary>
    Private _GalebbandiNamexanevadegi As String
    
    ''' <summary>
    ''' Assigning this field directly anywhere in the class would skip SendPropertyChanging. The
    ''' DataContext would not learn of the edit, and SubmitChanges would not send it. Only the
    ''' property setter keeps tracking intact.
    ''' </summary>
    Private _GalebbandiShomareKart As String
    
    ''' <summary>
    ''' A Bit of 1 loads as True, 0 as False and NULL as Nothing, so three distinct database states
    ''' reach this field.
    ''' </summary>
    Private _BetonSaziOK As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Strings are immutable, so a caller cannot alter the reference the getter hands out in place.
    ''' Any new name has to come back through the setter to be saved.
    ''' </summary>
    Private _BetonSaziNamexanevadegi As String
    
    Private _BetonSaziShomareKart As String
    
    ''' <summary>
    ''' Nullable(Of Boolean) is a value type, so each read of the property returns a copy. A local
    ''' variable taken from the getter does not follow later writes to this field.
    ''' </summary>
    Private _BetonRiziOK As System.Nullable(Of Boolean)
    
    Private _BetonRiziNamexanevadegi As String
    
    Private _BetonRiziShomareKart As String
    
    Private _EskeletOK As System.Nullable(Of Boolean)
    
    Private _EskeletNamexanevadegi As String
    
    Private _EskeletShomareKart As String
    
    ''' <summary>
    ''' Comparing this flag with another using = yields Nothing when either side is Nothing; for
    ''' example, Nothing = True gives Nothing. Such comparisons need their own handling of the third
    ''' state.
    ''' </summary>
    Private _JoshkariOK As System.Nullable(Of Boolean)
    
    Private _JoshkariNamexanevadegi As String
    
    Private _JoshkariShomareKart As String
    
    Private _SeftKariOK As System.Nullable(Of Boolean)
    
    Private _SeftKariNamexanevadegi As String
    
    Private _SeftKariShomareKart As String
    
    Private _NomaChiniOK As System.Nullable(Of Boolean)
    
    Private _NomaChiniNamexanevadegi As String
    
    Private _NomaChiniShomareKart As String
    
    ''' <summary>
    ''' An If whose condition is Nothing takes the Else path. So If LoleKesheAbOK Then runs only for
    ''' True, and If Not LoleKesheAbOK Then runs only for False, because Not Nothing is still
    ''' Nothing.
    ''' </summary>
    Private _LoleKesheAbOK As System.Nullable(Of Boolean)
    
    Private _LoleKesheAbNamexanevadegi As String
    
    Private _LoleKesheAbShomareKart As String
    
    Private _LoleKesheShofajOK As System.Nullable(Of Boolean)
    
    Private _LoleKesheShofajNamexanevadegi As String
    
    Private _LoleKesheShofajShomareKart As String
    
    ''' <summary>
    ''' AndAlso and OrElse follow three-valued logic on these flags. True OrElse Nothing gives True,
    ''' False AndAlso Nothing gives False, and Nothing AndAlso True gives Nothing.
    ''' </summary>
    Private _LoleKesheGazOK As System.Nullable(Of Boolean)
    
    Private _LoleKesheGazNamexanevadegi As String
    
    Private _LoleKesheGazShomareKart As String
    
    ''' <summary>
    ''' Under Option Strict On, a flag cannot go into a Boolean implicitly. GetValueOrDefault turns
    ''' Nothing into False, while reading Value on Nothing throws InvalidOperationException.
    ''' </summary>
    Private _LoleGozariOK As System.Nullable(Of Boolean)
    
    Private _LoleGozariNamexanevadegi As String
    
    Private _LoleGozariShomareKart As String
    
    Private _BargKariOK As System.Nullable(Of Boolean)
    
    Private _BargKariNamexanevadegi As String
    
    Private _BargKariShomareKart As String
    
    Private _AyegKariRotobatiOK As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Whitespace-only text such as "  " is kept as assigned. Nothing in the class trims it or
    ''' turns it into Nothing, so the column receives two spaces.
    ''' </summary>
    Private _AyegKariRotobatiNamexanevadegi As String
    
    Private _AyegKariRotobatiShomareKart As String
    
    Private _AyegKariHararatiOK As System.Nullable(Of Boolean)
    
    Private _AyegKariHararatiNamexanevadegi As String
    
    Private _AyegKariHararatiShomareKart As String
    
    Private _AyegKariSotiOK As System.Nullable(Of Boolean)
    
    Private _AyegKariSotiNamexanevadegi As String
    
    Private _AyegKariSotiShomareKart As String
    
    ''' <summary>
    ''' Within one DataContext, two queries for the same ParvandeID yield the same object. This
    ''' field and every other one is then shared by both results, and an edit made through one is
    ''' seen through the other.
    ''' </summary>
    Private _GachKariOK As System.Nullable(Of Boolean)
    
    Private _GachKariNamexanevadegi As String
    
    Private _GachKariShomareKart As String
    
    Private _SimanKariOK As System.Nullable(Of Boolean)
    
    Private _SimanKariNamexanevadegi As String
    
    Private _SimanKariShomareKart As String
    
    Private _KashiKariOK As System.Nullable(Of Boolean)
    
    Private _KashiKariNamexanevadegi As String
    
    Private _KashiKariShomareKart As String
    
    Private _SangKariOK As System.Nullable(Of Boolean)
    
    Private _SangKariNamexanevadegi As String
    
    Private _SangKariShomareKart As String
    
    Private _NasbMotorXanaOK As System.Nullable(Of Boolean)
    
    Private _NasbMotorXanaNamexanevadegi As String
    
    Private _NasbMotorXanaShomareKart As String
    
    Private _NasbAsansorOK As System.Nullable(Of Boolean)
    
    Private _NasbAsansorNamexanevadegi As String
    
    Private _NasbAsansorShomareKart As String
    
    ''' <summary>
    ''' From here on, trades have only a Mojri flag and a Bazras flag, with no name or card columns.
    ''' The two flags are separate nullable Bit columns. Setting one never changes the other, and
    ''' either can be Nothing while the other is set.
    ''' </summary>
    Private _BannaMojriOK As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' This flag is held apart from BannaMojriOK. When only one of the pair changes, the UPDATE
    ''' lists just that column in its SET clause and leaves the other out.
    ''' </summary>
    Private _BannaBazrasOK As System.Nullable(Of Boolean)
    
    Private _NajjarMojriOK As System.Nullable(Of Boolean)
    
    Private _NajjarBazrasOK As System.Nullable(Of Boolean)
    
    Private _PanjaraSazMojriOK As System.Nullable(Of Boolean)
    
    Private _PanjaraSazBazrasOK As System.Nullable(Of Boolean)
    
    Private _KomodSazMojriOK As System.Nullable(Of Boolean)
    
    Private _KomodSazBazrasOK As System.Nullable(Of Boolean)
    
    Private _AhanKoobMojriOK As System.Nullable(Of Boolean)
    
    Private _AhanKoobBazrasOK As System.Nullable(Of Boolean)
    
    Private _AsfaktKarMojriOK As System.Nullable(Of Boolean)
    
    Private _AsfaktKarBazrasOK As System.Nullable(Of Boolean)
    
    Private _DarbastMojriOK As System.Nullable(Of Boolean)
    
    Private _DarbastBazrasOK As System.Nullable(Of Boolean)
    
    Private _LolekeshFazelabMojriOK As System.Nullable(Of Boolean)
    
    Private _LolekeshFazelabBazrasOK As System.Nullable(Of Boolean)
    
    Private _VibratorchiMojriOK As System.Nullable(Of Boolean)
    
    Private _VibratorchiBazrasOK As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Its partner is _KanalSazMojriBazrasOK. Code that builds the partner's name by replacing
    ''' "Mojri" with "Bazras" would look for KanalSazBazrasOK, which is not a member of this class.
    ''' </summary>
    Private _KanalSazMojriOK As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' This is paired with KanalSazMojriOK. It keeps this exact name because the property name is
    ''' also its column name.
    ''' </summary>
    Private _KanalSazMojriBazrasOK As System.Nullable(Of Boolean)
    
    Private _SimkeshMojriOK As System.Nullable(Of Boolean)
    
    Private _SimkeshBazrasOK As System.Nullable(Of Boolean)
    
    Private _SHagerdBanaMojriOK As System.Nullable(Of Boolean)
    
    Private _SHagerdBanaBazrasOK As System.Nullable(Of Boolean)
    
    Private _PompMojriOK As System.Nullable(Of Boolean)
    
    Private _PompBazrasOK As System.Nullable(Of Boolean)
    
    Private _BehdashtiMojriOK As System.Nullable(Of Boolean)
    
    Private _BehdashtiBazrasOK As System.Nullable(Of Boolean)
    
    Private _YaragMojriOK As System.Nullable(Of Boolean)
    
    Private _YaragBazrasOK As System.Nullable(Of Boolean)
    
    Private _ShisheBorMojriOK As System.Nullable(Of Boolean)
    
    Private _ShisheBorBazrasOK As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' NagashBorMojriOK pairs with NagashBazrasOK below. The same holds for the MoganniBor and
    ''' BetonirBor pairs that follow. Each name is its column name and must stay as it is.
    ''' </summary>
    Private _NagashBorMojriOK As System.Nullable(Of Boolean)
    
    Private _NagashBazrasOK As System.Nullable(Of Boolean)
    
    Private _MoganniBorMojriOK As System.Nullable(Of Boolean)
    
    Private _MoganniBazrasOK As System.Nullable(Of Boolean)
    
    Private _BetonirBorMojriOK As System.Nullable(Of Boolean)
    
    Private _BetonirBazrasOK As System.Nullable(Of Boolean)
    
    Private _PlanMojriOK As System.Nullable(Of Boolean)
    
    Private _PlanBazrasOK As System.Nullable(Of Boolean)
    
    Private _TavarMojriOK As System.Nullable(Of Boolean)
    
    Private _TavarBazrasOK As System.Nullable(Of Boolean)
    
    Private _KompresorMojriOK As System.Nullable(Of Boolean)
    
    Private _KompresorBazrasOK As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' None of the Column attributes gives a Name, so each property's name is its column name in
    ''' dbo.tblParvandeNiroyeEnsaniKart. Renaming a property points it at a column of the new name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ParvandeID() As Integer
        Get
            ' Within one DataContext, the identity cache keys tracked objects by this value. Rows
            ' loaded with the same ParvandeID resolve to a single instance for the context's
            ' lifetime.
            Return Me._ParvandeID
        End Get
        Set
            ' ParvandeID is the only identity member. The column is not marked as generated by the
            ' database, so an insert writes whatever this holds. That is 0 for a new object unless
            ' it is set. Changing it after the DataContext tracks the object makes SubmitChanges
            ' throw, since identity members cannot change.
            If ((Me._ParvandeID = value)  _
                        = false) Then
                ' Changing is raised before the field is written because LINQ to SQL copies the
                ' row's current values when it first hears of a change. If the write came first,
                ' the copy would already hold the new value. Current and original would then
                ' match, and the edit would never be sent.
                Me.SendPropertyChanging
                ' A key written here is used as-is on insert; it is not checked for duplicates
                ' against other rows. A clash surfaces only when the database rejects the row.
                Me._ParvandeID = value
                ' The name is passed as a literal, so renaming the property without editing this
                ' text would leave listeners told about a member that no longer exists. The same
                ' holds for every SendPropertyChanged call below.
                Me.SendPropertyChanged("ParvandeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Storage names the field that LINQ to SQL reads and writes directly when loading rows.
    ''' Loading a record therefore runs no setter and raises no event. The string must match the
    ''' field name exactly, or mapping fails.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MilgerdgozariOK", DbType:="Bit")>  _
    Public Property MilgerdgozariOK() As System.Nullable(Of Boolean)
        Get
            ' The getter reads only the field and runs no query. A value changed in the database
            ' after loading stays hidden here until the row is loaded again or refreshed through
            ' the DataContext.
            Return Me._MilgerdgozariOK
        End Get
        Set
            ' Nullable(Of Boolean).Equals treats two Nothings as equal and Nothing as different
            ' from False or True. Clearing a stored False to Nothing therefore counts as a change.
            ' The VB = operator would not work here. Nothing = False yields Nothing, and If takes
            ' that as False, so setting any value onto a Nothing field would never raise either
            ' event.
            If (Me._MilgerdgozariOK.Equals(value) = false) Then
                ' This step is skipped for an equal value. Writing back an unchanged value leaves
                ' the row unmodified, and no UPDATE is issued for it.
                Me.SendPropertyChanging
                ' Only this statement sits between the two events, so a Changing handler still
                ' reads the old value. With False stored and True assigned, that handler sees
                ' False.
                Me._MilgerdgozariOK = value
                ' Changed comes after the write, so a listener that reads the property here sees
                ' the new value.
                Me.SendPropertyChanged("MilgerdgozariOK")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The NVarChar(50) length is not checked here. A longer string is kept in memory and only
    ''' fails when the row is written to the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MilgerdgozariNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property MilgerdgozariNamexanevadegi() As String
        Get
            ' This returns Nothing for a new object or a NULL column, so a caller that uses Length
            ' or Trim on the result must check for Nothing first.
            Return Me._MilgerdgozariNamexanevadegi
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally and
            ' case-sensitively. Nothing equals Nothing, and Nothing never equals a non-Nothing
            ' string. A change of case alone, such as "ab" to "AB", counts as a change and is sent
            ' to the database.
            If (String.Equals(Me._MilgerdgozariNamexanevadegi, value) = false) Then
                ' Trace: with Nothing stored and "" assigned, String.Equals(Nothing, "") is False.
                ' The events run, and the row will hold an empty string instead of NULL, though
                ' both look blank on screen.
                Me.SendPropertyChanging
                ' Nothing is trimmed or cut at the write, so " abc" keeps its leading space and is
                ' later sent exactly as assigned.
                Me._MilgerdgozariNamexanevadegi = value
                Me.SendPropertyChanged("MilgerdgozariNamexanevadegi")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The NVarChar(20) length is not checked either. A card number over 20 characters is accepted
    ''' by the setter and only fails when the row is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MilgerdgozariShomareKart", DbType:="NVarChar(20)")>  _
    Public Property MilgerdgozariShomareKart() As String
        Get
            ' The card number is text, so leading zeros such as "0012" survive the round trip.
            ' Turning it into an Integer would reduce it to 12.
            Return Me._MilgerdgozariShomareKart
        End Get
        Set
            ' Strings with the same characters compare equal even when they are separate
            ' instances. Assigning a freshly built "1234" over a stored "1234" raises nothing and
            ' leaves the row unmodified.
            If (String.Equals(Me._MilgerdgozariShomareKart, value) = false) Then
                ' If a PropertyChanging handler throws, the exception leaves the setter here,
                ' before the write. The field keeps its old value, and PropertyChanged is never
                ' raised for this call.
                Me.SendPropertyChanging
                Me._MilgerdgozariShomareKart = value
                Me.SendPropertyChanged("MilgerdgozariShomareKart")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Bit column is nullable, so every OK flag has three states. True and False are stored as
    ''' such, and Nothing is written as NULL. Code reading the flag must handle Nothing separately
    ''' from False.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GalebbandiOK", DbType:="Bit")>  _
    Public Property GalebbandiOK() As System.Nullable(Of Boolean)
        Get
            ' The getter never substitutes False for Nothing, so a caller that needs a plain
            ' Boolean has to choose a meaning for Nothing itself.
            Return Me._GalebbandiOK
        End Get
        Set
            ' Same rule as every nullable flag: Nothing and False are distinct values, so
            ' switching between them raises both events.
            If (Me._GalebbandiOK.Equals(value) = false) Then
                ' Trace: with True stored and False assigned, Equals returns False. Both events
                ' run, and SubmitChanges will send 0 for this column.
                Me.SendPropertyChanging
                Me._GalebbandiOK = value
                Me.SendPropertyChanged("GalebbandiOK")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No CanBeNull is given, and for a String member it defaults to allowing null, which matches
    ''' the nullable NVarChar(50) column. Assigning Nothing writes NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GalebbandiNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property GalebbandiNamexanevadegi() As String
        Get
            Return Me._GalebbandiNamexanevadegi
        End Get
        Set
            ' Same rule as every string column: the comparison is ordinal and case-sensitive, and
            ' Nothing differs from any string.
            If (String.Equals(Me._GalebbandiNamexanevadegi, value) = false) Then
                ' Trace: with "abc" stored and "abc " assigned, the trailing space makes the
                ' strings differ. The change is tracked, and the padded text is sent.
                Me.SendPropertyChanging
                Me._GalebbandiNamexanevadegi = value
                Me.SendPropertyChanged("GalebbandiNamexanevadegi")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DbType only describes the column to LINQ to SQL, for example when DataContext.CreateDatabase
    ''' builds the table. The class itself never reads it to check values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GalebbandiShomareKart", DbType:="NVarChar(20)")>  _
    Public Property GalebbandiShomareKart() As String
        Get
            Return Me._GalebbandiShomareKart
        End Get
        Set
            If (String.Equals(Me._GalebbandiShomareKart, value) = false) Then
                ' Changing is raised on every differing assignment, but the DataContext copies
                ' original values only on the first one. After several edits before SubmitChanges,
                ' the comparison is still against the value as loaded.
                Me.SendPropertyChanging
                Me._GalebbandiShomareKart = value
                Me.SendPropertyChanged("GalebbandiShomareKart")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No UpdateCheck is given, so it keeps its default of Always, and no member is a version
    ''' member. An UPDATE therefore filters on the original value of this and every other column. If
    ''' another writer has changed any of them, no row matches and SubmitChanges throws
    ''' ChangeConflictException.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BetonSaziOK", DbType:="Bit")>  _
    Public Property BetonSaziOK() As System.Nullable(Of Boolean)
        Get
            ' The Nullable is returned as stored. HasValue tells Nothing apart from False, which a
            ' plain If test does not.
            Return Me._BetonSaziOK
        End Get
        Set
            ' Trace: with Nothing stored and True assigned, Equals on the empty field returns
            ' False for a True argument. The test passes, both events run, and the row will send 1
            ' where it had NULL.
            If (Me._BetonSaziOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' Trace: with True loaded, assigning False and then True again raises the events
                ' twice. At submit, current equals original, so this column is left out of the
                ' UPDATE.
                Me._BetonSaziOK = value
                Me.SendPropertyChanged("BetonSaziOK")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar stores Unicode, so any .NET string, including text in non-Latin scripts, is kept
    ''' character for character within its 50-character limit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BetonSaziNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property BetonSaziNamexanevadegi() As String
        Get
            Return Me._BetonSaziNamexanevadegi
        End Get
        Set
            ' Trace: with Nothing stored and "x" assigned, String.Equals(Nothing, "x") is False.
            ' The change is tracked, and the column goes from NULL to "x".
            If (String.Equals(Me._BetonSaziNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._BetonSaziNamexanevadegi = value
                Me.SendPropertyChanged("BetonSaziNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BetonSaziShomareKart", DbType:="NVarChar(20)")>  _
    Public Property BetonSaziShomareKart() As String
        Get
            Return Me._BetonSaziShomareKart
        End Get
        Set
            ' The reverse also counts: with "x" stored and Nothing assigned, the strings differ,
            ' and SubmitChanges sends NULL for this column.
            If (String.Equals(Me._BetonSaziShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._BetonSaziShomareKart = value
                Me.SendPropertyChanged("BetonSaziShomareKart")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No IsDbGenerated or AutoSync is set, so after SubmitChanges this flag keeps the value held
    ''' in memory. A database default or trigger that alters the column is not read back.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BetonRiziOK", DbType:="Bit")>  _
    Public Property BetonRiziOK() As System.Nullable(Of Boolean)
        Get
            Return Me._BetonRiziOK
        End Get
        Set
            ' A new object's flag already holds Nothing, so assigning Nothing finds the values
            ' equal and raises neither event.
            If (Me._BetonRiziOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BetonRiziOK = value
                Me.SendPropertyChanged("BetonRiziOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BetonRiziNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property BetonRiziNamexanevadegi() As String
        Get
            Return Me._BetonRiziNamexanevadegi
        End Get
        Set
            ' A change that touches only this name sends an UPDATE whose SET clause lists this one
            ' column. Under the default check, the untouched columns still appear in its WHERE
            ' clause.
            If (String.Equals(Me._BetonRiziNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._BetonRiziNamexanevadegi = value
                Me.SendPropertyChanged("BetonRiziNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BetonRiziShomareKart", DbType:="NVarChar(20)")>  _
    Public Property BetonRiziShomareKart() As String
        Get
            Return Me._BetonRiziShomareKart
        End Get
        Set
            ' Assigning the same text twice in a row raises the events only the first time, since
            ' the second call finds the stored value equal.
            If (String.Equals(Me._BetonRiziShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._BetonRiziShomareKart = value
                Me.SendPropertyChanged("BetonRiziShomareKart")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No member is marked IsVersion, and every column keeps the default check. Because of this,
    ''' Attach(entity, True) on a detached copy throws InvalidOperationException, and such a copy
    ''' has to be attached together with its original values instead.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EskeletOK", DbType:="Bit")>  _
    Public Property EskeletOK() As System.Nullable(Of Boolean)
        Get
            Return Me._EskeletOK
        End Get
        Set
            If (Me._EskeletOK.Equals(value) = false) Then
                ' PropertyChanging handlers run synchronously in the order they were attached. All
                ' of them return before the field takes the new value.
                Me.SendPropertyChanging
                Me._EskeletOK = value
                Me.SendPropertyChanged("EskeletOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EskeletNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property EskeletNamexanevadegi() As String
        Get
            Return Me._EskeletNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._EskeletNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._EskeletNamexanevadegi = value
                Me.SendPropertyChanged("EskeletNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EskeletShomareKart", DbType:="NVarChar(20)")>  _
    Public Property EskeletShomareKart() As String
        Get
            Return Me._EskeletShomareKart
        End Get
        Set
            If (String.Equals(Me._EskeletShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._EskeletShomareKart = value
                Me.SendPropertyChanged("EskeletShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JoshkariOK", DbType:="Bit")>  _
    Public Property JoshkariOK() As System.Nullable(Of Boolean)
        Get
            Return Me._JoshkariOK
        End Get
        Set
            ' Trace: with Nothing stored and False assigned, Equals on the empty field returns
            ' False. The flag moves from NULL to 0 and both events run.
            If (Me._JoshkariOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._JoshkariOK = value
                Me.SendPropertyChanged("JoshkariOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JoshkariNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property JoshkariNamexanevadegi() As String
        Get
            Return Me._JoshkariNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._JoshkariNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._JoshkariNamexanevadegi = value
                Me.SendPropertyChanged("JoshkariNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JoshkariShomareKart", DbType:="NVarChar(20)")>  _
    Public Property JoshkariShomareKart() As String
        Get
            Return Me._JoshkariShomareKart
        End Get
        Set
            ' The setter rejects no value. Nothing, "" and text of any length all reach the field,
            ' and the only check left is the database's at submit.
            If (String.Equals(Me._JoshkariShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._JoshkariShomareKart = value
                ' Handlers run on whichever thread calls the setter. A set made off a
                ' user-interface thread raises PropertyChanged on that same thread, and any bound
                ' view receives it there.
                Me.SendPropertyChanged("JoshkariShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SeftKariOK", DbType:="Bit")>  _
    Public Property SeftKariOK() As System.Nullable(Of Boolean)
        Get
            ' Reading raises no event and never marks the row modified, so a grid or report may
            ' call this getter freely without causing an UPDATE.
            Return Me._SeftKariOK
        End Get
        Set
            ' In an object initializer such as New tblParvandeNiroyeEnsaniKart With {.SeftKariOK =
            ' True}, this setter runs before any handler can be attached. The test passes because
            ' True differs from Nothing, but SendPropertyChanging finds no listener.
            If (Me._SeftKariOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' For a row passed to InsertOnSubmit, every mapped column is written from its
                ' field at submit, whether or not its events were heard. This value is therefore
                ' inserted as held.
                Me._SeftKariOK = value
                Me.SendPropertyChanged("SeftKariOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SeftKariNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property SeftKariNamexanevadegi() As String
        Get
            Return Me._SeftKariNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._SeftKariNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._SeftKariNamexanevadegi = value
                Me.SendPropertyChanged("SeftKariNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SeftKariShomareKart", DbType:="NVarChar(20)")>  _
    Public Property SeftKariShomareKart() As String
        Get
            Return Me._SeftKariShomareKart
        End Get
        Set
            If (String.Equals(Me._SeftKariShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._SeftKariShomareKart = value
                Me.SendPropertyChanged("SeftKariShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NomaChiniOK", DbType:="Bit")>  _
    Public Property NomaChiniOK() As System.Nullable(Of Boolean)
        Get
            Return Me._NomaChiniOK
        End Get
        Set
            ' Equals takes its argument as Object. A Nothing value boxes to a null reference, and
            ' an empty field reports equal to null. That is how two Nothings compare equal without
            ' any special case here.
            If (Me._NomaChiniOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NomaChiniOK = value
                Me.SendPropertyChanged("NomaChiniOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NomaChiniNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property NomaChiniNamexanevadegi() As String
        Get
            Return Me._NomaChiniNamexanevadegi
        End Get
        Set
            ' The shared String.Equals is used rather than calling Equals on the field. A stored
            ' Nothing therefore makes no NullReferenceException here; it simply compares unequal
            ' to any string.
            If (String.Equals(Me._NomaChiniNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._NomaChiniNamexanevadegi = value
                Me.SendPropertyChanged("NomaChiniNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NomaChiniShomareKart", DbType:="NVarChar(20)")>  _
    Public Property NomaChiniShomareKart() As String
        Get
            Return Me._NomaChiniShomareKart
        End Get
        Set
            If (String.Equals(Me._NomaChiniShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._NomaChiniShomareKart = value
                Me.SendPropertyChanged("NomaChiniShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleKesheAbOK", DbType:="Bit")>  _
    Public Property LoleKesheAbOK() As System.Nullable(Of Boolean)
        Get
            Return Me._LoleKesheAbOK
        End Get
        Set
            ' Edits to this flag and to other columns of the same row go out together in one
            ' UPDATE at SubmitChanges. That UPDATE lists only the columns whose current value
            ' differs from the original.
            If (Me._LoleKesheAbOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' If SubmitChanges fails, for example with a change conflict, the value written
                ' here stays in the object and the row stays modified. A later SubmitChanges sends
                ' it again.
                Me._LoleKesheAbOK = value
                Me.SendPropertyChanged("LoleKesheAbOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleKesheAbNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property LoleKesheAbNamexanevadegi() As String
        Get
            Return Me._LoleKesheAbNamexanevadegi
        End Get
        Set
            ' A DataContext whose ObjectTrackingEnabled is False does not listen to these events.
            ' Edits made through this setter on rows it loaded are not submitted by it.
            If (String.Equals(Me._LoleKesheAbNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._LoleKesheAbNamexanevadegi = value
                Me.SendPropertyChanged("LoleKesheAbNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleKesheAbShomareKart", DbType:="NVarChar(20)")>  _
    Public Property LoleKesheAbShomareKart() As String
        Get
            Return Me._LoleKesheAbShomareKart
        End Get
        Set
            If (String.Equals(Me._LoleKesheAbShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._LoleKesheAbShomareKart = value
                Me.SendPropertyChanged("LoleKesheAbShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleKesheShofajOK", DbType:="Bit")>  _
    Public Property LoleKesheShofajOK() As System.Nullable(Of Boolean)
        Get
            Return Me._LoleKesheShofajOK
        End Get
        Set
            If (Me._LoleKesheShofajOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LoleKesheShofajOK = value
                Me.SendPropertyChanged("LoleKesheShofajOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleKesheShofajNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property LoleKesheShofajNamexanevadegi() As String
        Get
            Return Me._LoleKesheShofajNamexanevadegi
        End Get
        Set
            ' The comparison is ordinal, so text that looks identical but uses different code
            ' points differs. For example, é as one character and e followed by a combining accent
            ' count as a change.
            If (String.Equals(Me._LoleKesheShofajNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._LoleKesheShofajNamexanevadegi = value
                Me.SendPropertyChanged("LoleKesheShofajNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleKesheShofajShomareKart", DbType:="NVarChar(20)")>  _
    Public Property LoleKesheShofajShomareKart() As String
        Get
            Return Me._LoleKesheShofajShomareKart
        End Get
        Set
            If (String.Equals(Me._LoleKesheShofajShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._LoleKesheShofajShomareKart = value
                Me.SendPropertyChanged("LoleKesheShofajShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleKesheGazOK", DbType:="Bit")>  _
    Public Property LoleKesheGazOK() As System.Nullable(Of Boolean)
        Get
            Return Me._LoleKesheGazOK
        End Get
        Set
            If (Me._LoleKesheGazOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LoleKesheGazOK = value
                Me.SendPropertyChanged("LoleKesheGazOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleKesheGazNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property LoleKesheGazNamexanevadegi() As String
        Get
            Return Me._LoleKesheGazNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._LoleKesheGazNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._LoleKesheGazNamexanevadegi = value
                Me.SendPropertyChanged("LoleKesheGazNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleKesheGazShomareKart", DbType:="NVarChar(20)")>  _
    Public Property LoleKesheGazShomareKart() As String
        Get
            Return Me._LoleKesheGazShomareKart
        End Get
        Set
            ' No format is applied, so "1234-5678" and "1234 5678" are different values. Each is
            ' stored as typed, and swapping one for the other is tracked as a change.
            If (String.Equals(Me._LoleKesheGazShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._LoleKesheGazShomareKart = value
                Me.SendPropertyChanged("LoleKesheGazShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleGozariOK", DbType:="Bit")>  _
    Public Property LoleGozariOK() As System.Nullable(Of Boolean)
        Get
            Return Me._LoleGozariOK
        End Get
        Set
            If (Me._LoleGozariOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LoleGozariOK = value
                ' A PropertyChanged handler that assigns another property of this row runs that
                ' setter's events nested inside this call. Assigning this same property the value
                ' just written ends at the equality test and raises nothing.
                Me.SendPropertyChanged("LoleGozariOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleGozariNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property LoleGozariNamexanevadegi() As String
        Get
            Return Me._LoleGozariNamexanevadegi
        End Get
        Set
            ' The VB = operator treats Nothing and "" as equal, but String.Equals does not. A
            ' change from Nothing to "" is tracked here, even though code testing the property
            ' with = "" cannot see the difference.
            If (String.Equals(Me._LoleGozariNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._LoleGozariNamexanevadegi = value
                Me.SendPropertyChanged("LoleGozariNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoleGozariShomareKart", DbType:="NVarChar(20)")>  _
    Public Property LoleGozariShomareKart() As String
        Get
            ' The result can be Nothing, "" or text. String.IsNullOrEmpty tests the first two
            ' together, and Len also returns 0 for Nothing.
            Return Me._LoleGozariShomareKart
        End Get
        Set
            If (String.Equals(Me._LoleGozariShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._LoleGozariShomareKart = value
                Me.SendPropertyChanged("LoleGozariShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BargKariOK", DbType:="Bit")>  _
    Public Property BargKariOK() As System.Nullable(Of Boolean)
        Get
            Return Me._BargKariOK
        End Get
        Set
            ' Trace: with True stored and Nothing assigned, the empty argument does not equal
            ' True. The events run, and SubmitChanges sends NULL in place of 1.
            If (Me._BargKariOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BargKariOK = value
                Me.SendPropertyChanged("BargKariOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BargKariNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property BargKariNamexanevadegi() As String
        Get
            Return Me._BargKariNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._BargKariNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._BargKariNamexanevadegi = value
                Me.SendPropertyChanged("BargKariNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BargKariShomareKart", DbType:="NVarChar(20)")>  _
    Public Property BargKariShomareKart() As String
        Get
            Return Me._BargKariShomareKart
        End Get
        Set
            If (String.Equals(Me._BargKariShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._BargKariShomareKart = value
                Me.SendPropertyChanged("BargKariShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AyegKariRotobatiOK", DbType:="Bit")>  _
    Public Property AyegKariRotobatiOK() As System.Nullable(Of Boolean)
        Get
            Return Me._AyegKariRotobatiOK
        End Get
        Set
            ' Trace: with False stored and False assigned again, Equals returns True and the If
            ' fails, so neither event runs. Code that writes every flag back on save sends nothing
            ' for the unchanged ones.
            If (Me._AyegKariRotobatiOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._AyegKariRotobatiOK = value
                Me.SendPropertyChanged("AyegKariRotobatiOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AyegKariRotobatiNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property AyegKariRotobatiNamexanevadegi() As String
        Get
            Return Me._AyegKariRotobatiNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._AyegKariRotobatiNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._AyegKariRotobatiNamexanevadegi = value
                Me.SendPropertyChanged("AyegKariRotobatiNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AyegKariRotobatiShomareKart", DbType:="NVarChar(20)")>  _
    Public Property AyegKariRotobatiShomareKart() As String
        Get
            Return Me._AyegKariRotobatiShomareKart
        End Get
        Set
            If (String.Equals(Me._AyegKariRotobatiShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._AyegKariRotobatiShomareKart = value
                Me.SendPropertyChanged("AyegKariRotobatiShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AyegKariHararatiOK", DbType:="Bit")>  _
    Public Property AyegKariHararatiOK() As System.Nullable(Of Boolean)
        Get
            Return Me._AyegKariHararatiOK
        End Get
        Set
            ' Equality here is on the Boolean value only. A True from any source, such as a
            ' literal, another row's flag or a widened Boolean variable, matches a stored True.
            If (Me._AyegKariHararatiOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._AyegKariHararatiOK = value
                Me.SendPropertyChanged("AyegKariHararatiOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AyegKariHararatiNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property AyegKariHararatiNamexanevadegi() As String
        Get
            Return Me._AyegKariHararatiNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._AyegKariHararatiNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._AyegKariHararatiNamexanevadegi = value
                Me.SendPropertyChanged("AyegKariHararatiNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AyegKariHararatiShomareKart", DbType:="NVarChar(20)")>  _
    Public Property AyegKariHararatiShomareKart() As String
        Get
            Return Me._AyegKariHararatiShomareKart
        End Get
        Set
            If (String.Equals(Me._AyegKariHararatiShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._AyegKariHararatiShomareKart = value
                Me.SendPropertyChanged("AyegKariHararatiShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AyegKariSotiOK", DbType:="Bit")>  _
    Public Property AyegKariSotiOK() As System.Nullable(Of Boolean)
        Get
            Return Me._AyegKariSotiOK
        End Get
        Set
            If (Me._AyegKariSotiOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._AyegKariSotiOK = value
                Me.SendPropertyChanged("AyegKariSotiOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AyegKariSotiNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property AyegKariSotiNamexanevadegi() As String
        Get
            Return Me._AyegKariSotiNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._AyegKariSotiNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._AyegKariSotiNamexanevadegi = value
                Me.SendPropertyChanged("AyegKariSotiNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AyegKariSotiShomareKart", DbType:="NVarChar(20)")>  _
    Public Property AyegKariSotiShomareKart() As String
        Get
            Return Me._AyegKariSotiShomareKart
        End Get
        Set
            If (String.Equals(Me._AyegKariSotiShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._AyegKariSotiShomareKart = value
                Me.SendPropertyChanged("AyegKariSotiShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GachKariOK", DbType:="Bit")>  _
    Public Property GachKariOK() As System.Nullable(Of Boolean)
        Get
            Return Me._GachKariOK
        End Get
        Set
            If (Me._GachKariOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._GachKariOK = value
                Me.SendPropertyChanged("GachKariOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GachKariNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property GachKariNamexanevadegi() As String
        Get
            Return Me._GachKariNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._GachKariNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._GachKariNamexanevadegi = value
                Me.SendPropertyChanged("GachKariNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GachKariShomareKart", DbType:="NVarChar(20)")>  _
    Public Property GachKariShomareKart() As String
        Get
            Return Me._GachKariShomareKart
        End Get
        Set
            If (String.Equals(Me._GachKariShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._GachKariShomareKart = value
                Me.SendPropertyChanged("GachKariShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SimanKariOK", DbType:="Bit")>  _
    Public Property SimanKariOK() As System.Nullable(Of Boolean)
        Get
            Return Me._SimanKariOK
        End Get
        Set
            If (Me._SimanKariOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SimanKariOK = value
                Me.SendPropertyChanged("SimanKariOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SimanKariNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property SimanKariNamexanevadegi() As String
        Get
            Return Me._SimanKariNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._SimanKariNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._SimanKariNamexanevadegi = value
                Me.SendPropertyChanged("SimanKariNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SimanKariShomareKart", DbType:="NVarChar(20)")>  _
    Public Property SimanKariShomareKart() As String
        Get
            Return Me._SimanKariShomareKart
        End Get
        Set
            If (String.Equals(Me._SimanKariShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._SimanKariShomareKart = value
                Me.SendPropertyChanged("SimanKariShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KashiKariOK", DbType:="Bit")>  _
    Public Property KashiKariOK() As System.Nullable(Of Boolean)
        Get
            Return Me._KashiKariOK
        End Get
        Set
            If (Me._KashiKariOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KashiKariOK = value
                Me.SendPropertyChanged("KashiKariOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KashiKariNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property KashiKariNamexanevadegi() As String
        Get
            Return Me._KashiKariNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._KashiKariNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._KashiKariNamexanevadegi = value
                Me.SendPropertyChanged("KashiKariNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KashiKariShomareKart", DbType:="NVarChar(20)")>  _
    Public Property KashiKariShomareKart() As String
        Get
            Return Me._KashiKariShomareKart
        End Get
        Set
            If (String.Equals(Me._KashiKariShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._KashiKariShomareKart = value
                Me.SendPropertyChanged("KashiKariShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SangKariOK", DbType:="Bit")>  _
    Public Property SangKariOK() As System.Nullable(Of Boolean)
        Get
            Return Me._SangKariOK
        End Get
        Set
            If (Me._SangKariOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SangKariOK = value
                Me.SendPropertyChanged("SangKariOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SangKariNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property SangKariNamexanevadegi() As String
        Get
            Return Me._SangKariNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._SangKariNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._SangKariNamexanevadegi = value
                Me.SendPropertyChanged("SangKariNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SangKariShomareKart", DbType:="NVarChar(20)")>  _
    Public Property SangKariShomareKart() As String
        Get
            Return Me._SangKariShomareKart
        End Get
        Set
            If (String.Equals(Me._SangKariShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._SangKariShomareKart = value
                Me.SendPropertyChanged("SangKariShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NasbMotorXanaOK", DbType:="Bit")>  _
    Public Property NasbMotorXanaOK() As System.Nullable(Of Boolean)
        Get
            Return Me._NasbMotorXanaOK
        End Get
        Set
            If (Me._NasbMotorXanaOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NasbMotorXanaOK = value
                Me.SendPropertyChanged("NasbMotorXanaOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NasbMotorXanaNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property NasbMotorXanaNamexanevadegi() As String
        Get
            Return Me._NasbMotorXanaNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._NasbMotorXanaNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._NasbMotorXanaNamexanevadegi = value
                Me.SendPropertyChanged("NasbMotorXanaNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NasbMotorXanaShomareKart", DbType:="NVarChar(20)")>  _
    Public Property NasbMotorXanaShomareKart() As String
        Get
            Return Me._NasbMotorXanaShomareKart
        End Get
        Set
            If (String.Equals(Me._NasbMotorXanaShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._NasbMotorXanaShomareKart = value
                Me.SendPropertyChanged("NasbMotorXanaShomareKart")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NasbAsansorOK", DbType:="Bit")>  _
    Public Property NasbAsansorOK() As System.Nullable(Of Boolean)
        Get
            Return Me._NasbAsansorOK
        End Get
        Set
            If (Me._NasbAsansorOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NasbAsansorOK = value
                Me.SendPropertyChanged("NasbAsansorOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NasbAsansorNamexanevadegi", DbType:="NVarChar(50)")>  _
    Public Property NasbAsansorNamexanevadegi() As String
        Get
            Return Me._NasbAsansorNamexanevadegi
        End Get
        Set
            If (String.Equals(Me._NasbAsansorNamexanevadegi, value) = false) Then
                Me.SendPropertyChanging
                Me._NasbAsansorNamexanevadegi = value
                Me.SendPropertyChanged("NasbAsansorNamexanevadegi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NasbAsansorShomareKart", DbType:="NVarChar(20)")>  _
    Public Property NasbAsansorShomareKart() As String
        Get
            Return Me._NasbAsansorShomareKart
        End Get
        Set
            ' Trace: with Nothing stored, assigning "" and then Nothing raises the events twice.
            ' The column ends at its original NULL, so nothing is sent for it.
            If (String.Equals(Me._NasbAsansorShomareKart, value) = false) Then
                Me.SendPropertyChanging
                Me._NasbAsansorShomareKart = value
                Me.SendPropertyChanged("NasbAsansorShomareKart")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' These approval columns use the same setter as the trade flags: Equals on the nullable value,
    ''' then Changing, write and Changed. Setting Nothing over a stored value counts as a change and
    ''' writes NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BannaMojriOK", DbType:="Bit")>  _
    Public Property BannaMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._BannaMojriOK
        End Get
        Set
            ' Combining the pair with AndAlso gives True only when both flags are True. With one
            ' True and the other Nothing, the result is Nothing, and an If treats that as False.
            If (Me._BannaMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BannaMojriOK = value
                Me.SendPropertyChanged("BannaMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BannaBazrasOK", DbType:="Bit")>  _
    Public Property BannaBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._BannaBazrasOK
        End Get
        Set
            ' BannaMojriOK True with this flag Nothing is a state the setters accept.
            ' SubmitChanges then writes 1 and NULL for the two columns.
            If (Me._BannaBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BannaBazrasOK = value
                Me.SendPropertyChanged("BannaBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NajjarMojriOK", DbType:="Bit")>  _
    Public Property NajjarMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._NajjarMojriOK
        End Get
        Set
            ' To count approved flags, GetValueOrDefault maps each Nothing to False. For example,
            ' True, Nothing and False count as one approval.
            If (Me._NajjarMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NajjarMojriOK = value
                Me.SendPropertyChanged("NajjarMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NajjarBazrasOK", DbType:="Bit")>  _
    Public Property NajjarBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._NajjarBazrasOK
        End Get
        Set
            ' The test flag.HasValue AndAlso flag.Value is True only for a stored True. It reads
            ' the same as flag = True does inside an If.
            If (Me._NajjarBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NajjarBazrasOK = value
                Me.SendPropertyChanged("NajjarBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PanjaraSazMojriOK", DbType:="Bit")>  _
    Public Property PanjaraSazMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._PanjaraSazMojriOK
        End Get
        Set
            ' The VB If operator with two arguments, If(flag, False), returns the stored Boolean
            ' when there is one and False for Nothing.
            If (Me._PanjaraSazMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PanjaraSazMojriOK = value
                Me.SendPropertyChanged("PanjaraSazMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PanjaraSazBazrasOK", DbType:="Bit")>  _
    Public Property PanjaraSazBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._PanjaraSazBazrasOK
        End Get
        Set
            ' Nullable ToString gives "True" or "False", and "" for Nothing. Showing the flag as
            ' text therefore prints a blank for an unset value.
            If (Me._PanjaraSazBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PanjaraSazBazrasOK = value
                Me.SendPropertyChanged("PanjaraSazBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KomodSazMojriOK", DbType:="Bit")>  _
    Public Property KomodSazMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._KomodSazMojriOK
        End Get
        Set
            ' Sorting rows in memory by this flag with OrderBy places Nothing before False and
            ' False before True, because nullable comparison ranks an empty value lowest.
            If (Me._KomodSazMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KomodSazMojriOK = value
                Me.SendPropertyChanged("KomodSazMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KomodSazBazrasOK", DbType:="Bit")>  _
    Public Property KomodSazBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._KomodSazBazrasOK
        End Get
        Set
            ' Grouping rows by this flag can yield up to three groups: True, False and Nothing.
            If (Me._KomodSazBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KomodSazBazrasOK = value
                Me.SendPropertyChanged("KomodSazBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AhanKoobMojriOK", DbType:="Bit")>  _
    Public Property AhanKoobMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._AhanKoobMojriOK
        End Get
        Set
            ' The setter compares with the loaded field, not with the database. Trace: False
            ' loaded, another writer stores True, then True is assigned here. The change is
            ' tracked, and the UPDATE filtering on the original False finds no row, so
            ' SubmitChanges throws ChangeConflictException.
            If (Me._AhanKoobMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._AhanKoobMojriOK = value
                Me.SendPropertyChanged("AhanKoobMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AhanKoobBazrasOK", DbType:="Bit")>  _
    Public Property AhanKoobBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._AhanKoobBazrasOK
        End Get
        Set
            ' Assigning the value that was loaded raises nothing, even if the database now holds
            ' something else. This column then stays out of the UPDATE.
            If (Me._AhanKoobBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._AhanKoobBazrasOK = value
                Me.SendPropertyChanged("AhanKoobBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AsfaktKarMojriOK", DbType:="Bit")>  _
    Public Property AsfaktKarMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._AsfaktKarMojriOK
        End Get
        Set
            ' Each attached handler is held by this object's event list. A listener stays
            ' reachable for as long as the row does, unless it is removed.
            If (Me._AsfaktKarMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._AsfaktKarMojriOK = value
                Me.SendPropertyChanged("AsfaktKarMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AsfaktKarBazrasOK", DbType:="Bit")>  _
    Public Property AsfaktKarBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._AsfaktKarBazrasOK
        End Get
        Set
            ' A plain Boolean widens to Nullable(Of Boolean) implicitly, so assigning True from a
            ' Boolean variable compiles under Option Strict On and stores True.
            If (Me._AsfaktKarBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._AsfaktKarBazrasOK = value
                Me.SendPropertyChanged("AsfaktKarBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DarbastMojriOK", DbType:="Bit")>  _
    Public Property DarbastMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._DarbastMojriOK
        End Get
        Set
            If (Me._DarbastMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DarbastMojriOK = value
                Me.SendPropertyChanged("DarbastMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DarbastBazrasOK", DbType:="Bit")>  _
    Public Property DarbastBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._DarbastBazrasOK
        End Get
        Set
            ' Two DataContexts that load the same row hold separate objects. An edit through one
            ' is not seen in the other, and under the default check the later submit of a
            ' conflicting change throws.
            If (Me._DarbastBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DarbastBazrasOK = value
                Me.SendPropertyChanged("DarbastBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LolekeshFazelabMojriOK", DbType:="Bit")>  _
    Public Property LolekeshFazelabMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._LolekeshFazelabMojriOK
        End Get
        Set
            If (Me._LolekeshFazelabMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LolekeshFazelabMojriOK = value
                Me.SendPropertyChanged("LolekeshFazelabMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LolekeshFazelabBazrasOK", DbType:="Bit")>  _
    Public Property LolekeshFazelabBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._LolekeshFazelabBazrasOK
        End Get
        Set
            ' Setting both flags of one trade from Nothing to True raises four events in all:
            ' Changing and Changed for each property.
            If (Me._LolekeshFazelabBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LolekeshFazelabBazrasOK = value
                Me.SendPropertyChanged("LolekeshFazelabBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VibratorchiMojriOK", DbType:="Bit")>  _
    Public Property VibratorchiMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._VibratorchiMojriOK
        End Get
        Set
            ' Xor on the pair returns Nothing when either flag is Nothing, so True Xor Nothing is
            ' Nothing, not True.
            If (Me._VibratorchiMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._VibratorchiMojriOK = value
                Me.SendPropertyChanged("VibratorchiMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VibratorchiBazrasOK", DbType:="Bit")>  _
    Public Property VibratorchiBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._VibratorchiBazrasOK
        End Get
        Set
            If (Me._VibratorchiBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._VibratorchiBazrasOK = value
                Me.SendPropertyChanged("VibratorchiBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KanalSazMojriOK", DbType:="Bit")>  _
    Public Property KanalSazMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._KanalSazMojriOK
        End Get
        Set
            ' If this value is turned into a number in VB, CInt(True) gives -1, while the Bit
            ' column holds 1 for the same value. The mapping, not that conversion, decides what is
            ' stored.
            If (Me._KanalSazMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KanalSazMojriOK = value
                Me.SendPropertyChanged("KanalSazMojriOK")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same setter as the other approval flags. Only the property name differs from the pattern,
    ''' and that name is the mapped column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KanalSazMojriBazrasOK", DbType:="Bit")>  _
    Public Property KanalSazMojriBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._KanalSazMojriBazrasOK
        End Get
        Set
            ' Trace: with Nothing stored and False assigned, the flag moves to 0. An If on it
            ' still takes the Else path as it did for Nothing, so only HasValue shows the
            ' difference.
            If (Me._KanalSazMojriBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KanalSazMojriBazrasOK = value
                Me.SendPropertyChanged("KanalSazMojriBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SimkeshMojriOK", DbType:="Bit")>  _
    Public Property SimkeshMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._SimkeshMojriOK
        End Get
        Set
            If (Me._SimkeshMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SimkeshMojriOK = value
                Me.SendPropertyChanged("SimkeshMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SimkeshBazrasOK", DbType:="Bit")>  _
    Public Property SimkeshBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._SimkeshBazrasOK
        End Get
        Set
            If (Me._SimkeshBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SimkeshBazrasOK = value
                Me.SendPropertyChanged("SimkeshBazrasOK")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' VB identifiers ignore case, so code may write this property in any letter case. The mapping
    ''' takes the declared spelling, SHagerdBanaMojriOK, as the column name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SHagerdBanaMojriOK", DbType:="Bit")>  _
    Public Property SHagerdBanaMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._SHagerdBanaMojriOK
        End Get
        Set
            If (Me._SHagerdBanaMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SHagerdBanaMojriOK = value
                Me.SendPropertyChanged("SHagerdBanaMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SHagerdBanaBazrasOK", DbType:="Bit")>  _
    Public Property SHagerdBanaBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._SHagerdBanaBazrasOK
        End Get
        Set
            If (Me._SHagerdBanaBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SHagerdBanaBazrasOK = value
                Me.SendPropertyChanged("SHagerdBanaBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PompMojriOK", DbType:="Bit")>  _
    Public Property PompMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._PompMojriOK
        End Get
        Set
            ' Or on the pair is also three-valued. Nothing Or True gives True, but Nothing Or
            ' False gives Nothing.
            If (Me._PompMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PompMojriOK = value
                Me.SendPropertyChanged("PompMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PompBazrasOK", DbType:="Bit")>  _
    Public Property PompBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._PompBazrasOK
        End Get
        Set
            If (Me._PompBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PompBazrasOK = value
                Me.SendPropertyChanged("PompBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BehdashtiMojriOK", DbType:="Bit")>  _
    Public Property BehdashtiMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._BehdashtiMojriOK
        End Get
        Set
            If (Me._BehdashtiMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BehdashtiMojriOK = value
                Me.SendPropertyChanged("BehdashtiMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BehdashtiBazrasOK", DbType:="Bit")>  _
    Public Property BehdashtiBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._BehdashtiBazrasOK
        End Get
        Set
            ' Trace: with True stored and True assigned, Equals returns True, so the setter does
            ' nothing and the row's modified state is unchanged.
            If (Me._BehdashtiBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BehdashtiBazrasOK = value
                Me.SendPropertyChanged("BehdashtiBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_YaragMojriOK", DbType:="Bit")>  _
    Public Property YaragMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._YaragMojriOK
        End Get
        Set
            If (Me._YaragMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._YaragMojriOK = value
                Me.SendPropertyChanged("YaragMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_YaragBazrasOK", DbType:="Bit")>  _
    Public Property YaragBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._YaragBazrasOK
        End Get
        Set
            If (Me._YaragBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._YaragBazrasOK = value
                Me.SendPropertyChanged("YaragBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShisheBorMojriOK", DbType:="Bit")>  _
    Public Property ShisheBorMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._ShisheBorMojriOK
        End Get
        Set
            If (Me._ShisheBorMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ShisheBorMojriOK = value
                Me.SendPropertyChanged("ShisheBorMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShisheBorBazrasOK", DbType:="Bit")>  _
    Public Property ShisheBorBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._ShisheBorBazrasOK
        End Get
        Set
            If (Me._ShisheBorBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ShisheBorBazrasOK = value
                Me.SendPropertyChanged("ShisheBorBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NagashBorMojriOK", DbType:="Bit")>  _
    Public Property NagashBorMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._NagashBorMojriOK
        End Get
        Set
            If (Me._NagashBorMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NagashBorMojriOK = value
                Me.SendPropertyChanged("NagashBorMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NagashBazrasOK", DbType:="Bit")>  _
    Public Property NagashBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._NagashBazrasOK
        End Get
        Set
            If (Me._NagashBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NagashBazrasOK = value
                Me.SendPropertyChanged("NagashBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MoganniBorMojriOK", DbType:="Bit")>  _
    Public Property MoganniBorMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._MoganniBorMojriOK
        End Get
        Set
            If (Me._MoganniBorMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MoganniBorMojriOK = value
                Me.SendPropertyChanged("MoganniBorMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MoganniBazrasOK", DbType:="Bit")>  _
    Public Property MoganniBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._MoganniBazrasOK
        End Get
        Set
            If (Me._MoganniBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MoganniBazrasOK = value
                Me.SendPropertyChanged("MoganniBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BetonirBorMojriOK", DbType:="Bit")>  _
    Public Property BetonirBorMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._BetonirBorMojriOK
        End Get
        Set
            If (Me._BetonirBorMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BetonirBorMojriOK = value
                Me.SendPropertyChanged("BetonirBorMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BetonirBazrasOK", DbType:="Bit")>  _
    Public Property BetonirBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._BetonirBazrasOK
        End Get
        Set
            If (Me._BetonirBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BetonirBazrasOK = value
                Me.SendPropertyChanged("BetonirBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanMojriOK", DbType:="Bit")>  _
    Public Property PlanMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._PlanMojriOK
        End Get
        Set
            If (Me._PlanMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PlanMojriOK = value
                Me.SendPropertyChanged("PlanMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanBazrasOK", DbType:="Bit")>  _
    Public Property PlanBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._PlanBazrasOK
        End Get
        Set
            If (Me._PlanBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PlanBazrasOK = value
                Me.SendPropertyChanged("PlanBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TavarMojriOK", DbType:="Bit")>  _
    Public Property TavarMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._TavarMojriOK
        End Get
        Set
            If (Me._TavarMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TavarMojriOK = value
                Me.SendPropertyChanged("TavarMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TavarBazrasOK", DbType:="Bit")>  _
    Public Property TavarBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._TavarBazrasOK
        End Get
        Set
            If (Me._TavarBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TavarBazrasOK = value
                Me.SendPropertyChanged("TavarBazrasOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KompresorMojriOK", DbType:="Bit")>  _
    Public Property KompresorMojriOK() As System.Nullable(Of Boolean)
        Get
            Return Me._KompresorMojriOK
        End Get
        Set
            If (Me._KompresorMojriOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KompresorMojriOK = value
                Me.SendPropertyChanged("KompresorMojriOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KompresorBazrasOK", DbType:="Bit")>  _
    Public Property KompresorBazrasOK() As System.Nullable(Of Boolean)
        Get
            Return Me._KompresorBazrasOK
        End Get
        Set
            If (Me._KompresorBazrasOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KompresorBazrasOK = value
                ' For the DataContext's tracking, only the Changing raised before the write is
                ' needed. This PropertyChanged notice serves listeners such as bound views.
                Me.SendPropertyChanged("KompresorBazrasOK")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This event is raised before every real write, with the shared empty-named args. The
    ''' DataContext subscribes to it to decide when to copy a row's original values.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' This event is raised after every real write and names the property, so bound views can
    ''' refresh that one member.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' An override that skips this call leaves the change tracker without its signal, so edits to
    ''' the row may never be written. VB keeps the event's delegate list in a hidden field named
    ''' after the event plus "Event". When it is Nothing there are no listeners and nothing is
    ''' raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' Not applies to the whole Is test, so the branch runs only when a handler list exists;
        ' comparing with True leaves that result unchanged. A handler that throws stops the later
        ' handlers, and the exception leaves the setter before the field is written.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            ' The shared args are passed on every call, so no object is allocated per change.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the shared Changing args, new args are built for each call and carry the property
    ''' name. PropertyChanged listeners can therefore see which member changed. An override that
    ''' drops the raise hides edits from those listeners.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' These handlers run after the field already holds the new value. If one throws, the
        ' exception leaves the setter, but the write and the tracker's copy of the original values
        ' have already happened. The edit still counts at SubmitChanges.
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' A new args object is allocated on each change, but only when at least one listener
            ' is attached.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
