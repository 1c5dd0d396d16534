' Maps one row of dbo.tblParvandeSaze for LINQ to SQL. That row is tied one-to-one to a parent
' tblParvande row through ParvandeID, which is both its primary key and its foreign key. Most
' columns are nullable short strings plus a few wide text columns. Each setter skips unchanged
' values and otherwise raises PropertyChanging, stores the value, and raises PropertyChanged, in
' that order, so a DataContext or a UI binding can track edits. The tblParvande association
' property keeps both ends of the link in step and copies the parent's key into ParvandeID. Once
' the parent is loaded or assigned, ParvandeID can no longer be set directly.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Table attribute binds the class to the table. Each Column attribute below names its backing
''' field through Storage, so LINQ to SQL fills those private fields directly when it loads a row
''' and none of the setters or events run during loading.
''' </summary>
<Table(Name:="dbo.tblParvandeSaze")> _
Public Class tblParvandeSaze
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared, immutable args object serves every PropertyChanging raise, which avoids an
    ''' allocation per edit. Its empty property name means listeners of PropertyChanging learn only
    ''' that something is about to change, not which column.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field for the key column. Besides the ParvandeID setter, the tblParvande association
    ''' setter also writes it directly, and that path skips the foreign-key check and the key's own
    ''' change events.
    ''' </summary>
    Private _ParvandeID As Integer

    ''' <summary>
    ''' This and the following string fields start as Nothing. They are stored as NULL when never
    ''' set, because none of their DbType declarations carry NOT NULL.
    ''' </summary>
    Private _Kam As String

    Private _Motavaset As String

    Private _Zeyad As String

    Private _NoeKhak1 As String

    Private _NoeKhak2 As String

    Private _NoeKhak3 As String

    Private _NoeKhak4 As String

    Private _PeyMonfared As String

    Private _PeyNavari As String

    Private _PeyGhostardeh As String

    Private _PeyAmigh As String

    Private _PeNimeAmigh As String

    Private _PeyVije As String

    Private _BanaAjor As String

    Private _BanaBolok As String

    Private _BanaSangh As String

    Private _BanaChob As String

    Private _BanaSayer As String

    Private _EskeletFuladi As String

    Private _EskeletBoton As String

    Private _EskeletPishSakhte As String

    Private _EskeletSayer As String

    ''' <summary>
    ''' Unlike most fields here, this one backs a wider NVarChar(1000) column paired with the short
    ''' EskeletSayer column. The class itself does not link the two values.
    ''' </summary>
    Private _EskeletSayerName As String

    Private _SaghfTirche As String

    Private _SaghfDall As String

    Private _SaghtMorakab As String

    Private _SaghfPishSakhe As String

    Private _SaghfSayer As String

    Private _SaghfSayerName As String

    Private _DiyarZirBoton As String

    Private _DiyarZirAjor As String

    Private _DiyarZirSangh As String

    Private _DiyarZirSayer As String

    Private _DiyarZirSayerName As String

    Private _AzMekanik As String

    ''' <summary>
    ''' Backs an NVarChar(1000) text column that sits next to the short AzMekanik column. Setting
    ''' either one leaves the other untouched.
    ''' </summary>
    Private _AzMekanikNatije As String

    Private _AzBoton As String

    Private _AzBotonNatije As String

    Private _AzJosh As String

    Private _AzJoshNatije As String

    Private _BarbarMamoli As String

    Private _BarbarMosatah As String

    Private _GHSadeMamoli As String

    Private _GHSadeMosatah As String

    Private _GHSadeBronMehvar As String

    Private _GHSadeHamMehvar As String

    Private _GHkhamBotonVije As String

    Private _GHkhamBotonMamoli As String

    Private _GHkhamBotonMotavaste As String

    Private _GHkhamFuladiVije As String

    Private _GHkamFuladiMamoli As String

    Private _FvijeBvije As String

    Private _BmotavasetBmotavaset As String

    Private _FmamoliBmamoli As String

    Private _FvijeBronF As String

    Private _FmamoliBronF As String

    Private _FvijeHamF As String

    Private _FmamoliHamF As String

    Private _OfughiFuladi As String

    Private _OfughiBoton As String

    Private _GhaemFuladi As String

    Private _GhaemBotoni As String

    ''' <summary>
    ''' EntityRef is a structure that holds the parent tblParvande and records whether that parent
    ''' has been loaded or assigned. That flag is what both the ParvandeID setter and the
    ''' association setter test.
    ''' </summary>
    Private _tblParvande As EntityRef(Of tblParvande)

    ''' <summary>
    ''' A new instance starts with an empty association and all column fields at their defaults.
    ''' ParvandeID is 0 and every string is Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Resetting the EntityRef to its default leaves HasLoadedOrAssignedValue False. That keeps
        ' ParvandeID settable on a freshly constructed object until a parent is attached.
        Me._tblParvande = CType(Nothing, EntityRef(Of tblParvande))
    End Sub

    ''' <summary>
    ''' ParvandeID is declared the primary key and is Int NOT NULL. The same column is ThisKey in
    ''' the association below, so this table can hold at most one row per parent key.
    ''' </summary>
    <Column(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property ParvandeID() As Integer
        Get
            Return Me._ParvandeID
        End Get
        Set(ByVal value As Integer)
            ' An assignment of the current value returns without raising events. For example,
            ' setting 7 when the key is already 7 records no change, so the tracker sees nothing
            ' to update.
            If ((Me._ParvandeID = value) _
                        = False) Then
                ' Once the parent entity is loaded or assigned, the key must come from it.
                ' Throwing here stops _ParvandeID from drifting away from tblParvande.ParvandeID.
                ' To move the row to another parent, assign a different tblParvande instead.
                If Me._tblParvande.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' PropertyChanging fires before the field is overwritten, so a listener can still
                ' read the old value. PropertyChanged fires after, so listeners see the new one.
                ' Swapping these steps would hand listeners the wrong state.
                Me.SendPropertyChanging
                Me._ParvandeID = value
                Me.SendPropertyChanged("ParvandeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The length 5 exists only in this column declaration. The setter accepts a string of any
    ''' length and passes it on unchanged.
    ''' </summary>
    <Column(Storage:="_Kam", DbType:="NVarChar(5)")> _
    Public Property Kam() As String
        Get
            Return Me._Kam
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and tolerates Nothing on either side.
            ' Nothing to Nothing is equal, so no events fire. Nothing to "" counts as a change and
            ' raises both events. "a" to "A" is also a change, because case matters.
            If (String.Equals(Me._Kam, value) = False) Then
                Me.SendPropertyChanging
                Me._Kam = value
                ' The name is passed as a literal string and must match the property name exactly,
                ' or bound controls will not refresh. Renaming the property without updating this
                ' string compiles cleanly but silently breaks notification.
                Me.SendPropertyChanged("Kam")
            End If
        End Set
    End Property

    <Column(Storage:="_Motavaset", DbType:="NVarChar(5)")> _
    Public Property Motavaset() As String
        Get
            Return Me._Motavaset
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Motavaset, value) = False) Then
                Me.SendPropertyChanging
                Me._Motavaset = value
                Me.SendPropertyChanged("Motavaset")
            End If
        End Set
    End Property

    <Column(Storage:="_Zeyad", DbType:="NVarChar(5)")> _
    Public Property Zeyad() As String
        Get
            Return Me._Zeyad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Zeyad, value) = False) Then
                Me.SendPropertyChanging
                Me._Zeyad = value
                Me.SendPropertyChanged("Zeyad")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The numbered NoeKhak columns are four independent NVarChar(5) fields. Setting one never
    ''' touches the others, and each raises events under its own name only.
    ''' </summary>
    <Column(Storage:="_NoeKhak1", DbType:="NVarChar(5)")> _
    Public Property NoeKhak1() As String
        Get
            Return Me._NoeKhak1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NoeKhak1, value) = False) Then
                Me.SendPropertyChanging
                Me._NoeKhak1 = value
                Me.SendPropertyChanged("NoeKhak1")
            End If
        End Set
    End Property

    <Column(Storage:="_NoeKhak2", DbType:="NVarChar(5)")> _
    Public Property NoeKhak2() As String
        Get
            Return Me._NoeKhak2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NoeKhak2, value) = False) Then
                Me.SendPropertyChanging
                Me._NoeKhak2 = value
                Me.SendPropertyChanged("NoeKhak2")
            End If
        End Set
    End Property

    <Column(Storage:="_NoeKhak3", DbType:="NVarChar(5)")> _
    Public Property NoeKhak3() As String
        Get
            Return Me._NoeKhak3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NoeKhak3, value) = False) Then
                Me.SendPropertyChanging
                Me._NoeKhak3 = value
                Me.SendPropertyChanged("NoeKhak3")
            End If
        End Set
    End Property

    <Column(Storage:="_NoeKhak4", DbType:="NVarChar(5)")> _
    Public Property NoeKhak4() As String
        Get
            Return Me._NoeKhak4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NoeKhak4, value) = False) Then
                Me.SendPropertyChanging
                Me._NoeKhak4 = value
                Me.SendPropertyChanged("NoeKhak4")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Pey columns follow the same compare, notify, store, notify pattern as Kam. To add a
    ''' similar column, you need a field, a Column attribute whose Storage string names that field,
    ''' and a setter that raises the matching property name.
    ''' </summary>
    <Column(Storage:="_PeyMonfared", DbType:="NVarChar(5)")> _
    Public Property PeyMonfared() As String
        Get
            Return Me._PeyMonfared
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PeyMonfared, value) = False) Then
                Me.SendPropertyChanging
                Me._PeyMonfared = value
                Me.SendPropertyChanged("PeyMonfared")
            End If
        End Set
    End Property

    <Column(Storage:="_PeyNavari", DbType:="NVarChar(5)")> _
    Public Property PeyNavari() As String
        Get
            Return Me._PeyNavari
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PeyNavari, value) = False) Then
                Me.SendPropertyChanging
                Me._PeyNavari = value
                Me.SendPropertyChanged("PeyNavari")
            End If
        End Set
    End Property

    <Column(Storage:="_PeyGhostardeh", DbType:="NVarChar(5)")> _
    Public Property PeyGhostardeh() As String
        Get
            Return Me._PeyGhostardeh
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PeyGhostardeh, value) = False) Then
                Me.SendPropertyChanging
                Me._PeyGhostardeh = value
                Me.SendPropertyChanged("PeyGhostardeh")
            End If
        End Set
    End Property

    <Column(Storage:="_PeyAmigh", DbType:="NVarChar(5)")> _
    Public Property PeyAmigh() As String
        Get
            Return Me._PeyAmigh
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PeyAmigh, value) = False) Then
                Me.SendPropertyChanging
                Me._PeyAmigh = value
                Me.SendPropertyChanged("PeyAmigh")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Storage string must equal the field name character for character. A mismatch is not
    ''' caught at compile time and only surfaces when LINQ to SQL builds its mapping at run time.
    ''' </summary>
    <Column(Storage:="_PeNimeAmigh", DbType:="NVarChar(5)")> _
    Public Property PeNimeAmigh() As String
        Get
            Return Me._PeNimeAmigh
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PeNimeAmigh, value) = False) Then
                Me.SendPropertyChanging
                Me._PeNimeAmigh = value
                Me.SendPropertyChanged("PeNimeAmigh")
            End If
        End Set
    End Property

    <Column(Storage:="_PeyVije", DbType:="NVarChar(5)")> _
    Public Property PeyVije() As String
        Get
            Return Me._PeyVije
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PeyVije, value) = False) Then
                Me.SendPropertyChanging
                Me._PeyVije = value
                Me.SendPropertyChanged("PeyVije")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Bana columns are independent nullable flags of up to five characters. The class enforces
    ''' no rule about how many of them may be set at the same time.
    ''' </summary>
    <Column(Storage:="_BanaAjor", DbType:="NVarChar(5)")> _
    Public Property BanaAjor() As String
        Get
            Return Me._BanaAjor
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BanaAjor, value) = False) Then
                Me.SendPropertyChanging
                Me._BanaAjor = value
                Me.SendPropertyChanged("BanaAjor")
            End If
        End Set
    End Property

    <Column(Storage:="_BanaBolok", DbType:="NVarChar(5)")> _
    Public Property BanaBolok() As String
        Get
            Return Me._BanaBolok
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BanaBolok, value) = False) Then
                Me.SendPropertyChanging
                Me._BanaBolok = value
                Me.SendPropertyChanged("BanaBolok")
            End If
        End Set
    End Property

    <Column(Storage:="_BanaSangh", DbType:="NVarChar(5)")> _
    Public Property BanaSangh() As String
        Get
            Return Me._BanaSangh
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BanaSangh, value) = False) Then
                Me.SendPropertyChanging
                Me._BanaSangh = value
                Me.SendPropertyChanged("BanaSangh")
            End If
        End Set
    End Property

    <Column(Storage:="_BanaChob", DbType:="NVarChar(5)")> _
    Public Property BanaChob() As String
        Get
            Return Me._BanaChob
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BanaChob, value) = False) Then
                Me.SendPropertyChanging
                Me._BanaChob = value
                Me.SendPropertyChanged("BanaChob")
            End If
        End Set
    End Property

    <Column(Storage:="_BanaSayer", DbType:="NVarChar(5)")> _
    Public Property BanaSayer() As String
        Get
            Return Me._BanaSayer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BanaSayer, value) = False) Then
                Me.SendPropertyChanging
                Me._BanaSayer = value
                Me.SendPropertyChanged("BanaSayer")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Eskelet group repeats the pattern. The only differences are the field, the Storage name,
    ''' and the string passed to SendPropertyChanged, and all three must stay aligned.
    ''' </summary>
    <Column(Storage:="_EskeletFuladi", DbType:="NVarChar(5)")> _
    Public Property EskeletFuladi() As String
        Get
            Return Me._EskeletFuladi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EskeletFuladi, value) = False) Then
                Me.SendPropertyChanging
                Me._EskeletFuladi = value
                Me.SendPropertyChanged("EskeletFuladi")
            End If
        End Set
    End Property

    <Column(Storage:="_EskeletBoton", DbType:="NVarChar(5)")> _
    Public Property EskeletBoton() As String
        Get
            Return Me._EskeletBoton
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EskeletBoton, value) = False) Then
                Me.SendPropertyChanging
                Me._EskeletBoton = value
                Me.SendPropertyChanged("EskeletBoton")
            End If
        End Set
    End Property

    <Column(Storage:="_EskeletPishSakhte", DbType:="NVarChar(5)")> _
    Public Property EskeletPishSakhte() As String
        Get
            Return Me._EskeletPishSakhte
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EskeletPishSakhte, value) = False) Then
                Me.SendPropertyChanging
                Me._EskeletPishSakhte = value
                Me.SendPropertyChanged("EskeletPishSakhte")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This short column has a wide companion, EskeletSayerName, just below. Clearing this one does
    ''' not clear the text in the companion.
    ''' </summary>
    <Column(Storage:="_EskeletSayer", DbType:="NVarChar(5)")> _
    Public Property EskeletSayer() As String
        Get
            Return Me._EskeletSayer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EskeletSayer, value) = False) Then
                Me.SendPropertyChanging
                Me._EskeletSayer = value
                Me.SendPropertyChanged("EskeletSayer")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is one of the NVarChar(1000) columns. Like the short ones, it is compared ordinally, so
    ''' a change that only adds trailing spaces still counts as an edit.
    ''' </summary>
    <Column(Storage:="_EskeletSayerName", DbType:="NVarChar(1000)")> _
    Public Property EskeletSayerName() As String
        Get
            Return Me._EskeletSayerName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EskeletSayerName, value) = False) Then
                Me.SendPropertyChanging
                Me._EskeletSayerName = value
                Me.SendPropertyChanged("EskeletSayerName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Saghf columns are separate nullable NVarChar(5) fields handled exactly like Kam.
    ''' </summary>
    <Column(Storage:="_SaghfTirche", DbType:="NVarChar(5)")> _
    Public Property SaghfTirche() As String
        Get
            Return Me._SaghfTirche
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SaghfTirche, value) = False) Then
                Me.SendPropertyChanging
                Me._SaghfTirche = value
                Me.SendPropertyChanged("SaghfTirche")
            End If
        End Set
    End Property

    <Column(Storage:="_SaghfDall", DbType:="NVarChar(5)")> _
    Public Property SaghfDall() As String
        Get
            Return Me._SaghfDall
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SaghfDall, value) = False) Then
                Me.SendPropertyChanging
                Me._SaghfDall = value
                Me.SendPropertyChanged("SaghfDall")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property name, the Storage name, and the event string all use this spelling. Any rename
    ''' has to change all three together with the database column mapping.
    ''' </summary>
    <Column(Storage:="_SaghtMorakab", DbType:="NVarChar(5)")> _
    Public Property SaghtMorakab() As String
        Get
            Return Me._SaghtMorakab
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SaghtMorakab, value) = False) Then
                Me.SendPropertyChanging
                Me._SaghtMorakab = value
                Me.SendPropertyChanged("SaghtMorakab")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The event string matches this property's spelling exactly, which is what binding clients
    ''' compare against.
    ''' </summary>
    <Column(Storage:="_SaghfPishSakhe", DbType:="NVarChar(5)")> _
    Public Property SaghfPishSakhe() As String
        Get
            Return Me._SaghfPishSakhe
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SaghfPishSakhe, value) = False) Then
                Me.SendPropertyChanging
                Me._SaghfPishSakhe = value
                Me.SendPropertyChanged("SaghfPishSakhe")
            End If
        End Set
    End Property

    <Column(Storage:="_SaghfSayer", DbType:="NVarChar(5)")> _
    Public Property SaghfSayer() As String
        Get
            Return Me._SaghfSayer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SaghfSayer, value) = False) Then
                Me.SendPropertyChanging
                Me._SaghfSayer = value
                Me.SendPropertyChanged("SaghfSayer")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A wide text column alongside SaghfSayer. It follows the same equality and notification rules
    ''' as the short columns.
    ''' </summary>
    <Column(Storage:="_SaghfSayerName", DbType:="NVarChar(1000)")> _
    Public Property SaghfSayerName() As String
        Get
            Return Me._SaghfSayerName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SaghfSayerName, value) = False) Then
                Me.SendPropertyChanging
                Me._SaghfSayerName = value
                Me.SendPropertyChanged("SaghfSayerName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DiyarZir columns are independent NVarChar(5) fields. As with every column here,
    ''' assigning Nothing stores NULL on submit.
    ''' </summary>
    <Column(Storage:="_DiyarZirBoton", DbType:="NVarChar(5)")> _
    Public Property DiyarZirBoton() As String
        Get
            Return Me._DiyarZirBoton
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DiyarZirBoton, value) = False) Then
                Me.SendPropertyChanging
                Me._DiyarZirBoton = value
                Me.SendPropertyChanged("DiyarZirBoton")
            End If
        End Set
    End Property

    <Column(Storage:="_DiyarZirAjor", DbType:="NVarChar(5)")> _
    Public Property DiyarZirAjor() As String
        Get
            Return Me._DiyarZirAjor
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DiyarZirAjor, value) = False) Then
                Me.SendPropertyChanging
                Me._DiyarZirAjor = value
                Me.SendPropertyChanged("DiyarZirAjor")
            End If
        End Set
    End Property

    <Column(Storage:="_DiyarZirSangh", DbType:="NVarChar(5)")> _
    Public Property DiyarZirSangh() As String
        Get
            Return Me._DiyarZirSangh
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DiyarZirSangh, value) = False) Then
                Me.SendPropertyChanging
                Me._DiyarZirSangh = value
                Me.SendPropertyChanged("DiyarZirSangh")
            End If
        End Set
    End Property

    <Column(Storage:="_DiyarZirSayer", DbType:="NVarChar(5)")> _
    Public Property DiyarZirSayer() As String
        Get
            Return Me._DiyarZirSayer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DiyarZirSayer, value) = False) Then
                Me.SendPropertyChanging
                Me._DiyarZirSayer = value
                Me.SendPropertyChanged("DiyarZirSayer")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A NVarChar(1000) companion to DiyarZirSayer. It is stored independently of that column.
    ''' </summary>
    <Column(Storage:="_DiyarZirSayerName", DbType:="NVarChar(1000)")> _
    Public Property DiyarZirSayerName() As String
        Get
            Return Me._DiyarZirSayerName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DiyarZirSayerName, value) = False) Then
                Me.SendPropertyChanging
                Me._DiyarZirSayerName = value
                Me.SendPropertyChanged("DiyarZirSayerName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Together with AzMekanikNatije, this forms a short and wide column pair. The AzBoton and
    ''' AzJosh pairs below repeat the same layout.
    ''' </summary>
    <Column(Storage:="_AzMekanik", DbType:="NVarChar(5)")> _
    Public Property AzMekanik() As String
        Get
            Return Me._AzMekanik
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AzMekanik, value) = False) Then
                Me.SendPropertyChanging
                Me._AzMekanik = value
                Me.SendPropertyChanged("AzMekanik")
            End If
        End Set
    End Property

    <Column(Storage:="_AzMekanikNatije", DbType:="NVarChar(1000)")> _
    Public Property AzMekanikNatije() As String
        Get
            Return Me._AzMekanikNatije
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AzMekanikNatije, value) = False) Then
                Me.SendPropertyChanging
                Me._AzMekanikNatije = value
                Me.SendPropertyChanged("AzMekanikNatije")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The short column of the second such pair. Its NVarChar(1000) partner follows it directly.
    ''' </summary>
    <Column(Storage:="_AzBoton", DbType:="NVarChar(5)")> _
    Public Property AzBoton() As String
        Get
            Return Me._AzBoton
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AzBoton, value) = False) Then
                Me.SendPropertyChanging
                Me._AzBoton = value
                Me.SendPropertyChanged("AzBoton")
            End If
        End Set
    End Property

    <Column(Storage:="_AzBotonNatije", DbType:="NVarChar(1000)")> _
    Public Property AzBotonNatije() As String
        Get
            Return Me._AzBotonNatije
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AzBotonNatije, value) = False) Then
                Me.SendPropertyChanging
                Me._AzBotonNatije = value
                Me.SendPropertyChanged("AzBotonNatije")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The short column of the third pair. Its setter fires events only when the ordinal comparison
    ''' finds a difference.
    ''' </summary>
    <Column(Storage:="_AzJosh", DbType:="NVarChar(5)")> _
    Public Property AzJosh() As String
        Get
            Return Me._AzJosh
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AzJosh, value) = False) Then
                Me.SendPropertyChanging
                Me._AzJosh = value
                Me.SendPropertyChanged("AzJosh")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The wide partner of AzJosh. Nothing ties its value to AzJosh in this class.
    ''' </summary>
    <Column(Storage:="_AzJoshNatije", DbType:="NVarChar(1000)")> _
    Public Property AzJoshNatije() As String
        Get
            Return Me._AzJoshNatije
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AzJoshNatije, value) = False) Then
                Me.SendPropertyChanging
                Me._AzJoshNatije = value
                Me.SendPropertyChanged("AzJoshNatije")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Barbar columns are two independent nullable NVarChar(5) fields.
    ''' </summary>
    <Column(Storage:="_BarbarMamoli", DbType:="NVarChar(5)")> _
    Public Property BarbarMamoli() As String
        Get
            Return Me._BarbarMamoli
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BarbarMamoli, value) = False) Then
                Me.SendPropertyChanging
                Me._BarbarMamoli = value
                Me.SendPropertyChanged("BarbarMamoli")
            End If
        End Set
    End Property

    <Column(Storage:="_BarbarMosatah", DbType:="NVarChar(5)")> _
    Public Property BarbarMosatah() As String
        Get
            Return Me._BarbarMosatah
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BarbarMosatah, value) = False) Then
                Me.SendPropertyChanging
                Me._BarbarMosatah = value
                Me.SendPropertyChanged("BarbarMosatah")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The GHSade group contains four NVarChar(5) columns with the standard setter pattern.
    ''' </summary>
    <Column(Storage:="_GHSadeMamoli", DbType:="NVarChar(5)")> _
    Public Property GHSadeMamoli() As String
        Get
            Return Me._GHSadeMamoli
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GHSadeMamoli, value) = False) Then
                Me.SendPropertyChanging
                Me._GHSadeMamoli = value
                Me.SendPropertyChanged("GHSadeMamoli")
            End If
        End Set
    End Property

    <Column(Storage:="_GHSadeMosatah", DbType:="NVarChar(5)")> _
    Public Property GHSadeMosatah() As String
        Get
            Return Me._GHSadeMosatah
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GHSadeMosatah, value) = False) Then
                Me.SendPropertyChanging
                Me._GHSadeMosatah = value
                Me.SendPropertyChanged("GHSadeMosatah")
            End If
        End Set
    End Property

    <Column(Storage:="_GHSadeBronMehvar", DbType:="NVarChar(5)")> _
    Public Property GHSadeBronMehvar() As String
        Get
            Return Me._GHSadeBronMehvar
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GHSadeBronMehvar, value) = False) Then
                Me.SendPropertyChanging
                Me._GHSadeBronMehvar = value
                Me.SendPropertyChanged("GHSadeBronMehvar")
            End If
        End Set
    End Property

    <Column(Storage:="_GHSadeHamMehvar", DbType:="NVarChar(5)")> _
    Public Property GHSadeHamMehvar() As String
        Get
            Return Me._GHSadeHamMehvar
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GHSadeHamMehvar, value) = False) Then
                Me.SendPropertyChanging
                Me._GHSadeHamMehvar = value
                Me.SendPropertyChanged("GHSadeHamMehvar")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The GHkham group holds nullable NVarChar(5) columns, and each is tracked separately.
    ''' </summary>
    <Column(Storage:="_GHkhamBotonVije", DbType:="NVarChar(5)")> _
    Public Property GHkhamBotonVije() As String
        Get
            Return Me._GHkhamBotonVije
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GHkhamBotonVije, value) = False) Then
                Me.SendPropertyChanging
                Me._GHkhamBotonVije = value
                Me.SendPropertyChanged("GHkhamBotonVije")
            End If
        End Set
    End Property

    <Column(Storage:="_GHkhamBotonMamoli", DbType:="NVarChar(5)")> _
    Public Property GHkhamBotonMamoli() As String
        Get
            Return Me._GHkhamBotonMamoli
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GHkhamBotonMamoli, value) = False) Then
                Me.SendPropertyChanging
                Me._GHkhamBotonMamoli = value
                Me.SendPropertyChanged("GHkhamBotonMamoli")
            End If
        End Set
    End Property

    <Column(Storage:="_GHkhamBotonMotavaste", DbType:="NVarChar(5)")> _
    Public Property GHkhamBotonMotavaste() As String
        Get
            Return Me._GHkhamBotonMotavaste
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GHkhamBotonMotavaste, value) = False) Then
                Me.SendPropertyChanging
                Me._GHkhamBotonMotavaste = value
                Me.SendPropertyChanged("GHkhamBotonMotavaste")
            End If
        End Set
    End Property

    <Column(Storage:="_GHkhamFuladiVije", DbType:="NVarChar(5)")> _
    Public Property GHkhamFuladiVije() As String
        Get
            Return Me._GHkhamFuladiVije
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GHkhamFuladiVije, value) = False) Then
                Me.SendPropertyChanging
                Me._GHkhamFuladiVije = value
                Me.SendPropertyChanged("GHkhamFuladiVije")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The field, Storage, and event name all use this spelling. It differs from the neighbouring
    ''' GHkham names, so renaming it means changing all three consistently.
    ''' </summary>
    <Column(Storage:="_GHkamFuladiMamoli", DbType:="NVarChar(5)")> _
    Public Property GHkamFuladiMamoli() As String
        Get
            Return Me._GHkamFuladiMamoli
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GHkamFuladiMamoli, value) = False) Then
                Me.SendPropertyChanging
                Me._GHkamFuladiMamoli = value
                Me.SendPropertyChanged("GHkamFuladiMamoli")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The compound-named columns from here on (FvijeBvije and the rest) are plain NVarChar(5)
    ''' fields. Nothing in the class ties them to the like-named single columns above.
    ''' </summary>
    <Column(Storage:="_FvijeBvije", DbType:="NVarChar(5)")> _
    Public Property FvijeBvije() As String
        Get
            Return Me._FvijeBvije
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FvijeBvije, value) = False) Then
                Me.SendPropertyChanging
                Me._FvijeBvije = value
                Me.SendPropertyChanged("FvijeBvije")
            End If
        End Set
    End Property

    <Column(Storage:="_BmotavasetBmotavaset", DbType:="NVarChar(5)")> _
    Public Property BmotavasetBmotavaset() As String
        Get
            Return Me._BmotavasetBmotavaset
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BmotavasetBmotavaset, value) = False) Then
                Me.SendPropertyChanging
                Me._BmotavasetBmotavaset = value
                Me.SendPropertyChanged("BmotavasetBmotavaset")
            End If
        End Set
    End Property

    <Column(Storage:="_FmamoliBmamoli", DbType:="NVarChar(5)")> _
    Public Property FmamoliBmamoli() As String
        Get
            Return Me._FmamoliBmamoli
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FmamoliBmamoli, value) = False) Then
                Me.SendPropertyChanging
                Me._FmamoliBmamoli = value
                Me.SendPropertyChanged("FmamoliBmamoli")
            End If
        End Set
    End Property

    <Column(Storage:="_FvijeBronF", DbType:="NVarChar(5)")> _
    Public Property FvijeBronF() As String
        Get
            Return Me._FvijeBronF
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FvijeBronF, value) = False) Then
                Me.SendPropertyChanging
                Me._FvijeBronF = value
                Me.SendPropertyChanged("FvijeBronF")
            End If
        End Set
    End Property

    <Column(Storage:="_FmamoliBronF", DbType:="NVarChar(5)")> _
    Public Property FmamoliBronF() As String
        Get
            Return Me._FmamoliBronF
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FmamoliBronF, value) = False) Then
                Me.SendPropertyChanging
                Me._FmamoliBronF = value
                Me.SendPropertyChanged("FmamoliBronF")
            End If
        End Set
    End Property

    <Column(Storage:="_FvijeHamF", DbType:="NVarChar(5)")> _
    Public Property FvijeHamF() As String
        Get
            Return Me._FvijeHamF
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FvijeHamF, value) = False) Then
                Me.SendPropertyChanging
                Me._FvijeHamF = value
                Me.SendPropertyChanged("FvijeHamF")
            End If
        End Set
    End Property

    <Column(Storage:="_FmamoliHamF", DbType:="NVarChar(5)")> _
    Public Property FmamoliHamF() As String
        Get
            Return Me._FmamoliHamF
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FmamoliHamF, value) = False) Then
                Me.SendPropertyChanging
                Me._FmamoliHamF = value
                Me.SendPropertyChanged("FmamoliHamF")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Ofughi pair is two NVarChar(5) columns with no shared state.
    ''' </summary>
    <Column(Storage:="_OfughiFuladi", DbType:="NVarChar(5)")> _
    Public Property OfughiFuladi() As String
        Get
            Return Me._OfughiFuladi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._OfughiFuladi, value) = False) Then
                Me.SendPropertyChanging
                Me._OfughiFuladi = value
                Me.SendPropertyChanged("OfughiFuladi")
            End If
        End Set
    End Property

    <Column(Storage:="_OfughiBoton", DbType:="NVarChar(5)")> _
    Public Property OfughiBoton() As String
        Get
            Return Me._OfughiBoton
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._OfughiBoton, value) = False) Then
                Me.SendPropertyChanging
                Me._OfughiBoton = value
                Me.SendPropertyChanged("OfughiBoton")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Ghaem columns are the last scalar columns. Like every other scalar column, they are
    ''' stored only in their own backing field.
    ''' </summary>
    <Column(Storage:="_GhaemFuladi", DbType:="NVarChar(5)")> _
    Public Property GhaemFuladi() As String
        Get
            Return Me._GhaemFuladi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GhaemFuladi, value) = False) Then
                Me.SendPropertyChanging
                Me._GhaemFuladi = value
                Me.SendPropertyChanged("GhaemFuladi")
            End If
        End Set
    End Property

    <Column(Storage:="_GhaemBotoni", DbType:="NVarChar(5)")> _
    Public Property GhaemBotoni() As String
        Get
            Return Me._GhaemBotoni
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GhaemBotoni, value) = False) Then
                Me.SendPropertyChanging
                Me._GhaemBotoni = value
                Me.SendPropertyChanged("GhaemBotoni")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association links this row to tblParvande by ParvandeID on both sides, and IsForeignKey
    ''' marks this side as holding the key. Because of DeleteOnNull, setting tblParvande to Nothing
    ''' on a tracked entity makes LINQ to SQL delete this row when changes are submitted. The
    ''' DeleteRule text describes the database cascade and does not make this class delete anything
    ''' itself.
    ''' </summary>
    <Association(Name:="tblParvande_tblParvandeSaze", Storage:="_tblParvande", ThisKey:="ParvandeID", OtherKey:="ParvandeID", IsForeignKey:=True, DeleteOnNull:=True, DeleteRule:="CASCADE")> _
    Public Property tblParvande() As tblParvande
        Get
            ' Reading Entity returns the attached parent. It may first load that parent from the
            ' database when the DataContext set this EntityRef up for deferred loading.
            Return Me._tblParvande.Entity
        End Get
        Set(ByVal value As tblParvande)
            Dim previousValue As tblParvande = Me._tblParvande.Entity
            ' The setter proceeds when the value differs, or when the reference has never been
            ' loaded or assigned. For example, on a new object, assigning Nothing still enters the
            ' block: Entity is set and the key becomes 0. After that, the ParvandeID setter
            ' throws.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tblParvande.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Detaching from the old parent happens only when there is one, to avoid a null
                ' dereference on previousValue.
                If ((previousValue Is Nothing) _
                            = False) Then
                    ' This side's reference is cleared before the old parent's back-reference is
                    ' reset. That way the old parent is released while this object no longer
                    ' points at it.
                    Me._tblParvande.Entity = Nothing
                    previousValue.tblParvandeSaze = Nothing
                End If
                ' Assigning Entity, even to Nothing, marks the EntityRef as assigned. From then on
                ' the ParvandeID setter refuses changes.
                Me._tblParvande.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    ' The back-reference is set so the new parent and this row point at each
                    ' other. Without it, the parent's tblParvandeSaze would still hold its
                    ' previous value.
                    value.tblParvandeSaze = Me
                    ' The key is copied straight into the field, because going through ParvandeID
                    ' would throw once the reference is assigned. For example, attaching a parent
                    ' whose ParvandeID is 42 makes this row's ParvandeID 42.
                    Me._ParvandeID = value.ParvandeID
                Else
                    ' Detaching resets the key to 0, the Integer default. With DeleteOnNull set, a
                    ' tracked row detached this way is deleted on submit.
                    Me._ParvandeID = CType(Nothing, Integer)
                End If
                ' Only "tblParvande" is announced. Listeners bound to ParvandeID get no
                ' PropertyChanged for the key change made just above.
                Me.SendPropertyChanged("tblParvande")
            End If
        End Set
    End Property

    ''' <summary>
    ''' PropertyChanging is raised by every setter before it writes, always with the shared
    ''' empty-name args.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' PropertyChanged is raised after each write and carries the changed property's name.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This method is Overridable, so a derived class can intercept every pre-change notice.
    ''' RaiseEvent does nothing when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' Unlike the Changing path, this allocates new args on each call so the property name reaches
    ''' listeners.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
