' Maps one row of the dbo.tblParvandeMemari table to an object for LINQ to SQL. A DataContext
' builds instances from rows, tracks edits made through the public properties, and writes those
' edits back on SubmitChanges. Each public property wraps one private field, named by the Storage
' setting of its Column attribute, so loading a row writes the fields directly while application
' code goes through the setters. Every setter first compares the old and new values. Only when
' they differ does it raise PropertyChanging, store the value, and then raise PropertyChanged,
' using the two helpers at the end of the class. That order lets the DataContext capture the
' original values before an edit lands.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Linq.Expressions

''' <summary>
''' The Table attribute ties the class to dbo.tblParvandeMemari. LINQ to SQL attribute mapping reads
''' it together with the Column attributes below, so a property without a Column attribute is
''' neither loaded nor saved. No base class is declared, and change notification comes only from the
''' two interfaces implemented here.
''' </summary>
<Table(Name:="dbo.tblParvandeMemari")> _
Public Class tblParvandeMemari
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
#Region "Member Data"
	
    ''' <summary>
    ''' Backing store for the key column. A newly constructed instance holds 0 until a caller
    ''' assigns a real key, because the mapping does not mark this column as database generated.
    ''' </summary>
    Private _ParvandeID As Integer
	
    ''' <summary>
    ''' All string backing fields start as Nothing, so any column not assigned on a new instance is
    ''' sent as NULL on insert. None of their Column attributes adds NOT NULL, so the mapping treats
    ''' them all as nullable.
    ''' </summary>
    Private _DivareKharejiJedare As String
	
    Private _KharejiFeshari As String
	
    Private _KharejiSimani As String
	
    Private _KharejiSofali As String
	
    Private _KharejiBetoni As String
	
    Private _KharejiShiShe As String
	
    Private _KharejiPishsakhte As String
	
    ''' <summary>
    ''' Unlike the neighbouring fields backed by NVarChar(5) columns, this field and the others
    ''' whose names end in nam or NameSayer map to wider columns. The attribute on each property
    ''' gives its width.
    ''' </summary>
    Private _KharejiPishsakhtenam As String
	
    Private _KharejiSayer As String
	
    Private _KharejiNameSayer As String
	
    Private _DivareDakheliJedare As String
	
    Private _DakheliFeshari As String
	
    Private _DakheliSimani As String
	
    Private _DakheliSofali As String
	
    Private _DakheliBetoni As String
	
    Private _DakheliGachi As String
	
    Private _DakheliChoobi As String
	
    Private _DakheliPishsakhte As String
	
    Private _DakheliPishsakhtenam As String
	
    Private _DakheliSayer As String
	
    Private _DakheliNameSayer As String
	
    Private _NemaKharejiAjori As String
	
    Private _NemaKharejiSangi As String
	
    Private _NemaKharejiSimani As String
	
    Private _NemaKharejiShishe As String
	
    Private _NemaKharejiAlomeneyomi As String
	
    Private _NemaKharejiSayer As String
	
    Private _NemaKharejiSayerNam As String
	
    Private _NemaDakheliAjori As String
	
    Private _NemaDakheliGachi As String
	
    Private _NemaDakheliSimani As String
	
    Private _NemaDakheliSangi As String
	
    Private _NemaDakheliChobi As String
	
    Private _NemaDakheliKashi As String
	
    Private _NemaDakheliSeramik As String
	
    Private _NemaDakheliSayer As String
	
    Private _NemaDakheliSayerNam As String
	
    Private _BamAmade As String
	
    Private _BamMozaeik As String
	
    Private _BamAsfalt As String
	
    Private _BamFoladi As String
	
    Private _BamSofali As String
	
    Private _BamGalvanize As String
	
    Private _BamSimani As String
	
    Private _BamSayer As String
	
    Private _BamNameSayer As String
	
    Private _KafMozaeik As String
	
    Private _KafSeramik As String
	
    Private _KafSang As String
	
    Private _KafChob As String
	
    Private _KafPolimer As String
	
    Private _KafSayer As String
	
    Private _KafSayerNam As String
	
#End Region
	
    ''' <summary>
    ''' Takes no arguments, so LINQ to SQL can create instances on its own when it reads rows. Until
    ''' assigned, fields keep their type defaults of 0 and Nothing, and those values are what an
    ''' insert sends.
    ''' </summary>
    Public Sub New()
#If Not CUSTOM_DOT_NET_2 Then
        MyBase.New
#End If
    End Sub
	
#Region "Columns"
    
    ''' <summary>
    ''' Primary key of the mapping. The DataContext uses it to keep one tracked instance per key and
    ''' to build the WHERE clause of updates and deletes. It is not marked IsDbGenerated, so the
    ''' value must be set before InsertOnSubmit. LINQ to SQL also refuses to submit a changed key
    ''' for an entity it already tracks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ParvandeID() As Integer
        Get
            Return Me._ParvandeID
        End Get
        Set
            ' The Integer check is written as (old = new) = false. With the field at 7, assigning
            ' 7 gives True = false, which is False, so no events fire and the DataContext sees no
            ' change. Assigning 8 runs the three steps below.
            If ((Me._ParvandeID = value)  _
                        = false) Then
                ' Must run before the field is overwritten. The DataContext listens to
                ' PropertyChanging to copy the entity's original values, so raising it after the
                ' assignment would record the new value as the original.
                Me.SendPropertyChanging
                Me._ParvandeID = value
                ' The literal must match the property name exactly, because binding code looks the
                ' property up by this string. Renaming the property without updating the literal
                ' leaves listeners watching a name that no longer exists.
                Me.SendPropertyChanged("ParvandeID")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' NVarChar(5) without NOT NULL, so CanBeNull keeps its default of true for a String and
    ''' Nothing round-trips as NULL. The setter does no length check: a value longer than five
    ''' characters is accepted here and only rejected by SQL Server when SubmitChanges runs. No
    ''' UpdateCheck is given, so this column, like every other one in the class, takes part in the
    ''' optimistic-concurrency comparison of each UPDATE. A concurrent edit to any column then
    ''' surfaces as a change conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DivareKharejiJedare", DbType:="NVarChar(5)")>  _
    Public Property DivareKharejiJedare() As String
        Get
            Return Me._DivareKharejiJedare
        End Get
        Set
            ' The shared String.Equals compares ordinally and accepts Nothing on either side
            ' without throwing. Nothing against Nothing counts as equal, but Nothing against an
            ' empty string does not. So assigning "" to a field loaded as NULL raises both events,
            ' marks the row modified, and the update then writes an empty string instead of NULL.
            ' Case matters too: replacing "a" with "A" counts as a change.
            If (String.Equals(Me._DivareKharejiJedare, value) = false) Then
                Me.SendPropertyChanging
                Me._DivareKharejiJedare = value
                Me.SendPropertyChanged("DivareKharejiJedare")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KharejiFeshari", DbType:="NVarChar(5)")>  _
    Public Property KharejiFeshari() As String
        Get
            Return Me._KharejiFeshari
        End Get
        Set
            If (String.Equals(Me._KharejiFeshari, value) = false) Then
                Me.SendPropertyChanging
                Me._KharejiFeshari = value
                Me.SendPropertyChanged("KharejiFeshari")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KharejiSimani", DbType:="NVarChar(5)")>  _
    Public Property KharejiSimani() As String
        Get
            Return Me._KharejiSimani
        End Get
        Set
            If (String.Equals(Me._KharejiSimani, value) = false) Then
                Me.SendPropertyChanging
                Me._KharejiSimani = value
                Me.SendPropertyChanged("KharejiSimani")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KharejiSofali", DbType:="NVarChar(5)")>  _
    Public Property KharejiSofali() As String
        Get
            Return Me._KharejiSofali
        End Get
        Set
            If (String.Equals(Me._KharejiSofali, value) = false) Then
                Me.SendPropertyChanging
                Me._KharejiSofali = value
                Me.SendPropertyChanged("KharejiSofali")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KharejiBetoni", DbType:="NVarChar(5)")>  _
    Public Property KharejiBetoni() As String
        Get
            Return Me._KharejiBetoni
        End Get
        Set
            If (String.Equals(Me._KharejiBetoni, value) = false) Then
                Me.SendPropertyChanging
                Me._KharejiBetoni = value
                Me.SendPropertyChanged("KharejiBetoni")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KharejiShiShe", DbType:="NVarChar(5)")>  _
    Public Property KharejiShiShe() As String
        Get
            Return Me._KharejiShiShe
        End Get
        Set
            If (String.Equals(Me._KharejiShiShe, value) = false) Then
                Me.SendPropertyChanging
                Me._KharejiShiShe = value
                Me.SendPropertyChanged("KharejiShiShe")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KharejiPishsakhte", DbType:="NVarChar(5)")>  _
    Public Property KharejiPishsakhte() As String
        Get
            Return Me._KharejiPishsakhte
        End Get
        Set
            If (String.Equals(Me._KharejiPishsakhte, value) = false) Then
                Me.SendPropertyChanging
                Me._KharejiPishsakhte = value
                Me.SendPropertyChanged("KharejiPishsakhte")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' One of the wide columns, NVarChar(1000) rather than the NVarChar(5) used by most properties
    ''' here, so it can hold text up to 1000 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KharejiPishsakhtenam", DbType:="NVarChar(1000)")>  _
    Public Property KharejiPishsakhtenam() As String
        Get
            Return Me._KharejiPishsakhtenam
        End Get
        Set
            If (String.Equals(Me._KharejiPishsakhtenam, value) = false) Then
                Me.SendPropertyChanging
                Me._KharejiPishsakhtenam = value
                Me.SendPropertyChanged("KharejiPishsakhtenam")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KharejiSayer", DbType:="NVarChar(5)")>  _
    Public Property KharejiSayer() As String
        Get
            Return Me._KharejiSayer
        End Get
        Set
            If (String.Equals(Me._KharejiSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._KharejiSayer = value
                Me.SendPropertyChanged("KharejiSayer")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' Also NVarChar(1000). LINQ to SQL uses the DbType text when it creates the table through
    ''' CreateDatabase, so this attribute has to follow any change made to the real column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KharejiNameSayer", DbType:="NVarChar(1000)")>  _
    Public Property KharejiNameSayer() As String
        Get
            Return Me._KharejiNameSayer
        End Get
        Set
            If (String.Equals(Me._KharejiNameSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._KharejiNameSayer = value
                Me.SendPropertyChanged("KharejiNameSayer")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' Start of the Dakheli-prefixed properties, which repeat the shape of the Khareji ones above
    ''' even though their names differ. Most are NVarChar(5), and DakheliPishsakhtenam and
    ''' DakheliNameSayer are the NVarChar(1000) entries.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DivareDakheliJedare", DbType:="NVarChar(5)")>  _
    Public Property DivareDakheliJedare() As String
        Get
            Return Me._DivareDakheliJedare
        End Get
        Set
            If (String.Equals(Me._DivareDakheliJedare, value) = false) Then
                Me.SendPropertyChanging
                Me._DivareDakheliJedare = value
                Me.SendPropertyChanged("DivareDakheliJedare")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliFeshari", DbType:="NVarChar(5)")>  _
    Public Property DakheliFeshari() As String
        Get
            Return Me._DakheliFeshari
        End Get
        Set
            If (String.Equals(Me._DakheliFeshari, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliFeshari = value
                Me.SendPropertyChanged("DakheliFeshari")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliSimani", DbType:="NVarChar(5)")>  _
    Public Property DakheliSimani() As String
        Get
            Return Me._DakheliSimani
        End Get
        Set
            If (String.Equals(Me._DakheliSimani, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliSimani = value
                Me.SendPropertyChanged("DakheliSimani")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliSofali", DbType:="NVarChar(5)")>  _
    Public Property DakheliSofali() As String
        Get
            Return Me._DakheliSofali
        End Get
        Set
            If (String.Equals(Me._DakheliSofali, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliSofali = value
                Me.SendPropertyChanged("DakheliSofali")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliBetoni", DbType:="NVarChar(5)")>  _
    Public Property DakheliBetoni() As String
        Get
            Return Me._DakheliBetoni
        End Get
        Set
            If (String.Equals(Me._DakheliBetoni, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliBetoni = value
                Me.SendPropertyChanged("DakheliBetoni")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliGachi", DbType:="NVarChar(5)")>  _
    Public Property DakheliGachi() As String
        Get
            Return Me._DakheliGachi
        End Get
        Set
            If (String.Equals(Me._DakheliGachi, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliGachi = value
                Me.SendPropertyChanged("DakheliGachi")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliChoobi", DbType:="NVarChar(5)")>  _
    Public Property DakheliChoobi() As String
        Get
            Return Me._DakheliChoobi
        End Get
        Set
            If (String.Equals(Me._DakheliChoobi, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliChoobi = value
                Me.SendPropertyChanged("DakheliChoobi")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliPishsakhte", DbType:="NVarChar(5)")>  _
    Public Property DakheliPishsakhte() As String
        Get
            Return Me._DakheliPishsakhte
        End Get
        Set
            If (String.Equals(Me._DakheliPishsakhte, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliPishsakhte = value
                Me.SendPropertyChanged("DakheliPishsakhte")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' A 1000-character column among five-character neighbours. Input meant for different
    ''' properties in this group therefore needs different length limits before SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliPishsakhtenam", DbType:="NVarChar(1000)")>  _
    Public Property DakheliPishsakhtenam() As String
        Get
            Return Me._DakheliPishsakhtenam
        End Get
        Set
            If (String.Equals(Me._DakheliPishsakhtenam, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliPishsakhtenam = value
                Me.SendPropertyChanged("DakheliPishsakhtenam")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliSayer", DbType:="NVarChar(5)")>  _
    Public Property DakheliSayer() As String
        Get
            Return Me._DakheliSayer
        End Get
        Set
            If (String.Equals(Me._DakheliSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliSayer = value
                Me.SendPropertyChanged("DakheliSayer")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DakheliNameSayer", DbType:="NVarChar(1000)")>  _
    Public Property DakheliNameSayer() As String
        Get
            Return Me._DakheliNameSayer
        End Get
        Set
            If (String.Equals(Me._DakheliNameSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._DakheliNameSayer = value
                Me.SendPropertyChanged("DakheliNameSayer")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' The NemaKhareji-prefixed columns follow the same shape: NVarChar(5) columns, then
    ''' NemaKharejiSayerNam at NVarChar(1000).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaKharejiAjori", DbType:="NVarChar(5)")>  _
    Public Property NemaKharejiAjori() As String
        Get
            Return Me._NemaKharejiAjori
        End Get
        Set
            If (String.Equals(Me._NemaKharejiAjori, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaKharejiAjori = value
                Me.SendPropertyChanged("NemaKharejiAjori")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaKharejiSangi", DbType:="NVarChar(5)")>  _
    Public Property NemaKharejiSangi() As String
        Get
            Return Me._NemaKharejiSangi
        End Get
        Set
            If (String.Equals(Me._NemaKharejiSangi, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaKharejiSangi = value
                Me.SendPropertyChanged("NemaKharejiSangi")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaKharejiSimani", DbType:="NVarChar(5)")>  _
    Public Property NemaKharejiSimani() As String
        Get
            Return Me._NemaKharejiSimani
        End Get
        Set
            If (String.Equals(Me._NemaKharejiSimani, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaKharejiSimani = value
                Me.SendPropertyChanged("NemaKharejiSimani")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaKharejiShishe", DbType:="NVarChar(5)")>  _
    Public Property NemaKharejiShishe() As String
        Get
            Return Me._NemaKharejiShishe
        End Get
        Set
            If (String.Equals(Me._NemaKharejiShishe, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaKharejiShishe = value
                Me.SendPropertyChanged("NemaKharejiShishe")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaKharejiAlomeneyomi", DbType:="NVarChar(5)")>  _
    Public Property NemaKharejiAlomeneyomi() As String
        Get
            Return Me._NemaKharejiAlomeneyomi
        End Get
        Set
            If (String.Equals(Me._NemaKharejiAlomeneyomi, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaKharejiAlomeneyomi = value
                Me.SendPropertyChanged("NemaKharejiAlomeneyomi")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaKharejiSayer", DbType:="NVarChar(5)")>  _
    Public Property NemaKharejiSayer() As String
        Get
            Return Me._NemaKharejiSayer
        End Get
        Set
            If (String.Equals(Me._NemaKharejiSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaKharejiSayer = value
                Me.SendPropertyChanged("NemaKharejiSayer")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaKharejiSayerNam", DbType:="NVarChar(1000)")>  _
    Public Property NemaKharejiSayerNam() As String
        Get
            Return Me._NemaKharejiSayerNam
        End Get
        Set
            If (String.Equals(Me._NemaKharejiSayerNam, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaKharejiSayerNam = value
                Me.SendPropertyChanged("NemaKharejiSayerNam")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' The NemaDakheli-prefixed group has the same layout: NVarChar(5) columns, closed by
    ''' NemaDakheliSayerNam at NVarChar(1000).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaDakheliAjori", DbType:="NVarChar(5)")>  _
    Public Property NemaDakheliAjori() As String
        Get
            Return Me._NemaDakheliAjori
        End Get
        Set
            If (String.Equals(Me._NemaDakheliAjori, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaDakheliAjori = value
                Me.SendPropertyChanged("NemaDakheliAjori")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaDakheliGachi", DbType:="NVarChar(5)")>  _
    Public Property NemaDakheliGachi() As String
        Get
            Return Me._NemaDakheliGachi
        End Get
        Set
            If (String.Equals(Me._NemaDakheliGachi, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaDakheliGachi = value
                Me.SendPropertyChanged("NemaDakheliGachi")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaDakheliSimani", DbType:="NVarChar(5)")>  _
    Public Property NemaDakheliSimani() As String
        Get
            Return Me._NemaDakheliSimani
        End Get
        Set
            If (String.Equals(Me._NemaDakheliSimani, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaDakheliSimani = value
                Me.SendPropertyChanged("NemaDakheliSimani")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaDakheliSangi", DbType:="NVarChar(5)")>  _
    Public Property NemaDakheliSangi() As String
        Get
            Return Me._NemaDakheliSangi
        End Get
        Set
            If (String.Equals(Me._NemaDakheliSangi, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaDakheliSangi = value
                Me.SendPropertyChanged("NemaDakheliSangi")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaDakheliChobi", DbType:="NVarChar(5)")>  _
    Public Property NemaDakheliChobi() As String
        Get
            Return Me._NemaDakheliChobi
        End Get
        Set
            If (String.Equals(Me._NemaDakheliChobi, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaDakheliChobi = value
                Me.SendPropertyChanged("NemaDakheliChobi")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaDakheliKashi", DbType:="NVarChar(5)")>  _
    Public Property NemaDakheliKashi() As String
        Get
            Return Me._NemaDakheliKashi
        End Get
        Set
            If (String.Equals(Me._NemaDakheliKashi, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaDakheliKashi = value
                Me.SendPropertyChanged("NemaDakheliKashi")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaDakheliSeramik", DbType:="NVarChar(5)")>  _
    Public Property NemaDakheliSeramik() As String
        Get
            Return Me._NemaDakheliSeramik
        End Get
        Set
            If (String.Equals(Me._NemaDakheliSeramik, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaDakheliSeramik = value
                Me.SendPropertyChanged("NemaDakheliSeramik")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaDakheliSayer", DbType:="NVarChar(5)")>  _
    Public Property NemaDakheliSayer() As String
        Get
            Return Me._NemaDakheliSayer
        End Get
        Set
            If (String.Equals(Me._NemaDakheliSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaDakheliSayer = value
                Me.SendPropertyChanged("NemaDakheliSayer")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NemaDakheliSayerNam", DbType:="NVarChar(1000)")>  _
    Public Property NemaDakheliSayerNam() As String
        Get
            Return Me._NemaDakheliSayerNam
        End Get
        Set
            If (String.Equals(Me._NemaDakheliSayerNam, value) = false) Then
                Me.SendPropertyChanging
                Me._NemaDakheliSayerNam = value
                Me.SendPropertyChanged("NemaDakheliSayerNam")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' Bam-prefixed group. Every member is NVarChar(5) except BamNameSayer.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BamAmade", DbType:="NVarChar(5)")>  _
    Public Property BamAmade() As String
        Get
            Return Me._BamAmade
        End Get
        Set
            If (String.Equals(Me._BamAmade, value) = false) Then
                Me.SendPropertyChanging
                Me._BamAmade = value
                Me.SendPropertyChanged("BamAmade")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BamMozaeik", DbType:="NVarChar(5)")>  _
    Public Property BamMozaeik() As String
        Get
            Return Me._BamMozaeik
        End Get
        Set
            If (String.Equals(Me._BamMozaeik, value) = false) Then
                Me.SendPropertyChanging
                Me._BamMozaeik = value
                Me.SendPropertyChanged("BamMozaeik")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BamAsfalt", DbType:="NVarChar(5)")>  _
    Public Property BamAsfalt() As String
        Get
            Return Me._BamAsfalt
        End Get
        Set
            If (String.Equals(Me._BamAsfalt, value) = false) Then
                Me.SendPropertyChanging
                Me._BamAsfalt = value
                Me.SendPropertyChanged("BamAsfalt")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BamFoladi", DbType:="NVarChar(5)")>  _
    Public Property BamFoladi() As String
        Get
            Return Me._BamFoladi
        End Get
        Set
            If (String.Equals(Me._BamFoladi, value) = false) Then
                Me.SendPropertyChanging
                Me._BamFoladi = value
                Me.SendPropertyChanged("BamFoladi")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BamSofali", DbType:="NVarChar(5)")>  _
    Public Property BamSofali() As String
        Get
            Return Me._BamSofali
        End Get
        Set
            If (String.Equals(Me._BamSofali, value) = false) Then
                Me.SendPropertyChanging
                Me._BamSofali = value
                Me.SendPropertyChanged("BamSofali")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BamGalvanize", DbType:="NVarChar(5)")>  _
    Public Property BamGalvanize() As String
        Get
            Return Me._BamGalvanize
        End Get
        Set
            If (String.Equals(Me._BamGalvanize, value) = false) Then
                Me.SendPropertyChanging
                Me._BamGalvanize = value
                Me.SendPropertyChanged("BamGalvanize")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BamSimani", DbType:="NVarChar(5)")>  _
    Public Property BamSimani() As String
        Get
            Return Me._BamSimani
        End Get
        Set
            If (String.Equals(Me._BamSimani, value) = false) Then
                Me.SendPropertyChanging
                Me._BamSimani = value
                Me.SendPropertyChanged("BamSimani")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BamSayer", DbType:="NVarChar(5)")>  _
    Public Property BamSayer() As String
        Get
            Return Me._BamSayer
        End Get
        Set
            If (String.Equals(Me._BamSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._BamSayer = value
                Me.SendPropertyChanged("BamSayer")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' NVarChar(255), narrower than the 1000-character columns in the other groups. Text that fits
    ''' KafSayerNam or the other wide columns can still fail here at submit time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BamNameSayer", DbType:="NVarChar(255)")>  _
    Public Property BamNameSayer() As String
        Get
            Return Me._BamNameSayer
        End Get
        Set
            If (String.Equals(Me._BamNameSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._BamNameSayer = value
                Me.SendPropertyChanged("BamNameSayer")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' Kaf-prefixed group, the last set of columns: NVarChar(5) columns closed by KafSayerNam at
    ''' NVarChar(1000).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KafMozaeik", DbType:="NVarChar(5)")>  _
    Public Property KafMozaeik() As String
        Get
            Return Me._KafMozaeik
        End Get
        Set
            If (String.Equals(Me._KafMozaeik, value) = false) Then
                Me.SendPropertyChanging
                Me._KafMozaeik = value
                Me.SendPropertyChanged("KafMozaeik")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KafSeramik", DbType:="NVarChar(5)")>  _
    Public Property KafSeramik() As String
        Get
            Return Me._KafSeramik
        End Get
        Set
            If (String.Equals(Me._KafSeramik, value) = false) Then
                Me.SendPropertyChanging
                Me._KafSeramik = value
                Me.SendPropertyChanged("KafSeramik")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KafSang", DbType:="NVarChar(5)")>  _
    Public Property KafSang() As String
        Get
            Return Me._KafSang
        End Get
        Set
            If (String.Equals(Me._KafSang, value) = false) Then
                Me.SendPropertyChanging
                Me._KafSang = value
                Me.SendPropertyChanged("KafSang")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KafChob", DbType:="NVarChar(5)")>  _
    Public Property KafChob() As String
        Get
            Return Me._KafChob
        End Get
        Set
            If (String.Equals(Me._KafChob, value) = false) Then
                Me.SendPropertyChanging
                Me._KafChob = value
                Me.SendPropertyChanged("KafChob")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KafPolimer", DbType:="NVarChar(5)")>  _
    Public Property KafPolimer() As String
        Get
            Return Me._KafPolimer
        End Get
        Set
            If (String.Equals(Me._KafPolimer, value) = false) Then
                Me.SendPropertyChanging
                Me._KafPolimer = value
                Me.SendPropertyChanged("KafPolimer")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KafSayer", DbType:="NVarChar(5)")>  _
    Public Property KafSayer() As String
        Get
            Return Me._KafSayer
        End Get
        Set
            If (String.Equals(Me._KafSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._KafSayer = value
                Me.SendPropertyChanged("KafSayer")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' A new column follows this same pattern. It needs a private field, a Column attribute whose
    ''' Storage names that field exactly, and a setter that keeps the compare, changing, assign,
    ''' changed order. Without the setter steps, edits go untracked.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KafSayerNam", DbType:="NVarChar(1000)")>  _
    Public Property KafSayerNam() As String
        Get
            Return Me._KafSayerNam
        End Get
        Set
            If (String.Equals(Me._KafSayerNam, value) = false) Then
                Me.SendPropertyChanging
                Me._KafSayerNam = value
                Me.SendPropertyChanged("KafSayerNam")
            End If
        End Set
    End Property
	
#End Region
	
#Region "Change Tracking"
	
    ''' <summary>
    ''' Raised before any mapped property changes. A DataContext subscribes to it when it starts
    ''' tracking an instance. Handlers receive an argument with an empty property name, not the name
    ''' of the property being changed.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    ''' <summary>
    ''' Raised after a mapped property has taken its new value, with the property name filled in.
    ''' Data-bound UI relies on that name to refresh a single field.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    ''' <summary>
    ''' One instance is shared by every entity and every property, so raising PropertyChanging
    ''' allocates nothing. The cost is that listeners learn only that some property is about to
    ''' change, never which one. LINQ to SQL tracking needs no more than that.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
    ''' <summary>
    ''' Overridable, so a derived class can add behaviour before each change. An override must still
    ''' raise the event, or changes made through the setters go unnoticed by the DataContext.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic generates for the event.
        ' It is Nothing while no handler is attached, so instances nobody is watching, such as
        ' ones built with New and not yet attached, skip the raise.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            ' The sender is this entity, which is how a tracker serving many objects knows which
            ' one to snapshot.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
	
    ''' <summary>
    ''' Unlike the changing path, this one needs the property name, so a fresh
    ''' PropertyChangedEventArgs is built for each notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The same hidden-field check as above: when no handler is attached, nothing is allocated
        ' or raised.
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
	
#End Region
	
End Class
