' Maps one row of the dbo.tblParvandeMemari1 table to a LINQ to SQL entity. Its integer ParvandeID
' is the primary key and every other column is a nullable string: most allow five characters, and
' those whose names contain Nam allow one thousand. Every setter takes the same path: it compares
' the new value with the stored one, and only when they differ it calls SendPropertyChanging,
' assigns the backing field, then calls SendPropertyChanged with the property's own name. The two
' helpers raise the INotifyPropertyChanging and INotifyPropertyChanged events, which a DataContext
' change tracker and data-bound controls can subscribe to. When rows are loaded, LINQ to SQL
' writes the private fields named in each Storage setting directly, so materializing a row raises
' no events.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


''' <summary>
''' The Table attribute binds the class to dbo.tblParvandeMemari1, so a DataContext can query it
''' through GetTable(Of tblParvandeMemari1) and insert, update or delete its instances. No column
''' sets IsVersion or UpdateCheck, so LINQ to SQL uses its default check on every mapped column. An
''' update or delete therefore carries the originally loaded values of all columns in its WHERE
''' clause, and it fails with a change conflict if any of them changed in the database meanwhile.
''' </summary>
<Table(Name:="dbo.tblParvandeMemari1")> _
Public Class tblParvandeMemari1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private fields"
    ''' <summary>
    ''' Backing store for the primary key; as an Integer it starts at 0 on a new instance, not
    ''' Nothing.
    ''' </summary>
    Private _ParvandeID As Integer
    ''' <summary>
    ''' String backing fields start as Nothing, which LINQ to SQL writes as NULL. Any column left
    ''' unset on a new instance is therefore inserted as NULL, not as an empty string.
    ''' </summary>
    Private _KazebGach As String
    Private _KazebPishSakhte As String
    Private _KazebChob As String
    Private _KazebPolimer As String
    Private _KazebSayer As String
    ''' <summary>
    ''' The fields behind the NVarChar(1000) columns are each declared directly after the
    ''' five-character group they follow in the table mapping.
    ''' </summary>
    Private _KazebSayerNam As String
    Private _PanjareFoladi As String
    Private _PanjareAlomeneyomi As String
    Private _PanjarePVC As String
    Private _PanjareChobi As String
    Private _PanjareSayer As String
    Private _PanjareNamSayer As String
    Private _RahPeleSangi As String
    Private _RahPeleMozaeiki As String
    Private _RahPeleFoladi As String
    Private _RahPeleChobi As String
    Private _RahPeleSayer As String
    Private _RahPelesayerNam As String
    Private _ShisheJedare As String
    Private _ShisheEnekasi As String
    Private _ShisheSade As String
    Private _ShisheMoshajar As String
    Private _ShisheRangi As String
    Private _ShisheSayer As String
    Private _ShisheSayerNam As String
    Private _AyegeRotobati As String
    Private _AyegeRotobatiNam As String
    Private _HararatiKaf As String
    Private _HararatiKafNam As String
    Private _HararatiSagf As String
    Private _HararatiSagfNam As String
    Private _HararatiDivar As String
    Private _HararatiDivarNam As String
    ''' <summary>
    ''' The last four fields back five-character columns that have no paired one-thousand-character
    ''' column, unlike most groups above.
    ''' </summary>
    Private _SystemMamoli As String
    Private _SystemBargi As String
    Private _SystemAsansor As String
    Private _SystemFarar As String
#End Region

#Region "Default constructor"

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create instances when it
    ''' materializes query results. It sets no defaults, so every column starts at its type's
    ''' default value.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' IsPrimaryKey makes this column the row's identity inside a DataContext. Its identity cache
    ''' uses it to return the same object for repeated loads of one row. Because IsDbGenerated is
    ''' not set, the caller must assign a value before InsertOnSubmit, otherwise 0 is sent in the
    ''' INSERT.
    ''' </summary>
    <Column(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property ParvandeID() As Integer
        Get
            ' Returns the field without touching the database. After the DataContext loads a row,
            ' this value is the one read through Storage.
            Return Me._ParvandeID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value the property already holds returns at once, so neither event
            ' fires and the change tracker sees no modification. For example, setting 12 when the
            ' key is already 12 leaves the entity unchanged.
            If ((Me._ParvandeID = value)) Then
                Return
            End If

            ' The Changing notification has to come before the assignment. A DataContext that
            ' tracks through INotifyPropertyChanging copies the entity's original values when it
            ' receives this event, and that copy is what it later compares against to build the
            ' UPDATE and its concurrency check.
            Me.SendPropertyChanging()
            Me._ParvandeID = value
            ' The name passed must match the property name exactly, since binding listeners look
            ' up the changed property by that string.
            Me.SendPropertyChanged("ParvandeID")
        End Set
    End Property

    ''' <summary>
    ''' The length in DbType is used by the mapping and when the DataContext creates the schema. The
    ''' setter itself does not check length, so a value longer than five characters is only rejected
    ''' by the database when changes are submitted.
    ''' </summary>
    <Column(Storage:="_KazebGach", DbType:="NVarChar(5)")> _
    Public Property KazebGach() As String
        Get
            Return Me._KazebGach
        End Get
        Set(ByVal value As String)
            ' The Shared String.Equals overload accepts Nothing on either side and compares
            ' ordinally and case-sensitively. Nothing to Nothing counts as equal and raises no
            ' events. Nothing to an empty string counts as a change and would turn NULL into an
            ' empty value. Changing "a" to "A" also counts as a change.
            If (String.Equals(Me._KazebGach, value) = False) Then
                ' Same order as in ParvandeID: Changing first so the tracker can copy the old
                ' value, then the assignment, then Changed.
                Me.SendPropertyChanging()
                Me._KazebGach = value
                ' The literal name here is the only link between this setter and listeners.
                ' Renaming the property without also changing this string leaves bound controls
                ' listening for a name that is never raised.
                Me.SendPropertyChanged("KazebGach")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every other string column, this one has no CanBeNull setting, so it is mapped as
    ''' nullable and a Nothing value is stored as NULL.
    ''' </summary>
    <Column(Storage:="_KazebPishSakhte", DbType:="NVarChar(5)")> _
    Public Property KazebPishSakhte() As String
        Get
            Return Me._KazebPishSakhte
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KazebPishSakhte, value) = False) Then
                Me.SendPropertyChanging()
                Me._KazebPishSakhte = value
                Me.SendPropertyChanged("KazebPishSakhte")
            End If
        End Set
    End Property

    <Column(Storage:="_KazebChob", DbType:="NVarChar(5)")> _
    Public Property KazebChob() As String
        Get
            Return Me._KazebChob
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KazebChob, value) = False) Then
                Me.SendPropertyChanging()
                Me._KazebChob = value
                Me.SendPropertyChanged("KazebChob")
            End If
        End Set
    End Property

    <Column(Storage:="_KazebPolimer", DbType:="NVarChar(5)")> _
    Public Property KazebPolimer() As String
        Get
            Return Me._KazebPolimer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KazebPolimer, value) = False) Then
                Me.SendPropertyChanging()
                Me._KazebPolimer = value
                Me.SendPropertyChanged("KazebPolimer")
            End If
        End Set
    End Property

    <Column(Storage:="_KazebSayer", DbType:="NVarChar(5)")> _
    Public Property KazebSayer() As String
        Get
            Return Me._KazebSayer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KazebSayer, value) = False) Then
                Me.SendPropertyChanging()
                Me._KazebSayer = value
                Me.SendPropertyChanged("KazebSayer")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column allows up to one thousand characters. As with the short columns, any limit
    ''' applies only when SubmitChanges sends the row to the database.
    ''' </summary>
    <Column(Storage:="_KazebSayerNam", DbType:="NVarChar(1000)")> _
    Public Property KazebSayerNam() As String
        Get
            Return Me._KazebSayerNam
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KazebSayerNam, value) = False) Then
                Me.SendPropertyChanging()
                Me._KazebSayerNam = value
                Me.SendPropertyChanged("KazebSayerNam")
            End If
        End Set
    End Property

    <Column(Storage:="_PanjareFoladi", DbType:="NVarChar(5)")> _
    Public Property PanjareFoladi() As String
        Get
            Return Me._PanjareFoladi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PanjareFoladi, value) = False) Then
                Me.SendPropertyChanging()
                Me._PanjareFoladi = value
                Me.SendPropertyChanged("PanjareFoladi")
            End If
        End Set
    End Property

    <Column(Storage:="_PanjareAlomeneyomi", DbType:="NVarChar(5)")> _
    Public Property PanjareAlomeneyomi() As String
        Get
            Return Me._PanjareAlomeneyomi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PanjareAlomeneyomi, value) = False) Then
                Me.SendPropertyChanging()
                Me._PanjareAlomeneyomi = value
                Me.SendPropertyChanged("PanjareAlomeneyomi")
            End If
        End Set
    End Property

    <Column(Storage:="_PanjarePVC", DbType:="NVarChar(5)")> _
    Public Property PanjarePVC() As String
        Get
            Return Me._PanjarePVC
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PanjarePVC, value) = False) Then
                Me.SendPropertyChanging()
                Me._PanjarePVC = value
                Me.SendPropertyChanged("PanjarePVC")
            End If
        End Set
    End Property

    <Column(Storage:="_PanjareChobi", DbType:="NVarChar(5)")> _
    Public Property PanjareChobi() As String
        Get
            Return Me._PanjareChobi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PanjareChobi, value) = False) Then
                Me.SendPropertyChanging()
                Me._PanjareChobi = value
                Me.SendPropertyChanged("PanjareChobi")
            End If
        End Set
    End Property

    <Column(Storage:="_PanjareSayer", DbType:="NVarChar(5)")> _
    Public Property PanjareSayer() As String
        Get
            Return Me._PanjareSayer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PanjareSayer, value) = False) Then
                Me.SendPropertyChanging()
                Me._PanjareSayer = value
                Me.SendPropertyChanged("PanjareSayer")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The word order in this name differs from the other one-thousand-character properties. The
    ''' Storage field and the notification string both repeat the name exactly as declared here, so
    ''' all three must stay in step if any of them is renamed.
    ''' </summary>
    <Column(Storage:="_PanjareNamSayer", DbType:="NVarChar(1000)")> _
    Public Property PanjareNamSayer() As String
        Get
            Return Me._PanjareNamSayer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PanjareNamSayer, value) = False) Then
                Me.SendPropertyChanging()
                Me._PanjareNamSayer = value
                Me.SendPropertyChanged("PanjareNamSayer")
            End If
        End Set
    End Property

    <Column(Storage:="_RahPeleSangi", DbType:="NVarChar(5)")> _
    Public Property RahPeleSangi() As String
        Get
            Return Me._RahPeleSangi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RahPeleSangi, value) = False) Then
                Me.SendPropertyChanging()
                Me._RahPeleSangi = value
                Me.SendPropertyChanged("RahPeleSangi")
            End If
        End Set
    End Property

    <Column(Storage:="_RahPeleMozaeiki", DbType:="NVarChar(5)")> _
    Public Property RahPeleMozaeiki() As String
        Get
            Return Me._RahPeleMozaeiki
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RahPeleMozaeiki, value) = False) Then
                Me.SendPropertyChanging()
                Me._RahPeleMozaeiki = value
                Me.SendPropertyChanged("RahPeleMozaeiki")
            End If
        End Set
    End Property

    <Column(Storage:="_RahPeleFoladi", DbType:="NVarChar(5)")> _
    Public Property RahPeleFoladi() As String
        Get
            Return Me._RahPeleFoladi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RahPeleFoladi, value) = False) Then
                Me.SendPropertyChanging()
                Me._RahPeleFoladi = value
                Me.SendPropertyChanged("RahPeleFoladi")
            End If
        End Set
    End Property

    <Column(Storage:="_RahPeleChobi", DbType:="NVarChar(5)")> _
    Public Property RahPeleChobi() As String
        Get
            Return Me._RahPeleChobi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RahPeleChobi, value) = False) Then
                Me.SendPropertyChanging()
                Me._RahPeleChobi = value
                Me.SendPropertyChanged("RahPeleChobi")
            End If
        End Set
    End Property

    <Column(Storage:="_RahPeleSayer", DbType:="NVarChar(5)")> _
    Public Property RahPeleSayer() As String
        Get
            Return Me._RahPeleSayer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RahPeleSayer, value) = False) Then
                Me.SendPropertyChanging()
                Me._RahPeleSayer = value
                Me.SendPropertyChanged("RahPeleSayer")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The lowercase s in this name is used identically in the field, the Storage setting and the
    ''' notification string. A listener that matches property names case-sensitively has to use this
    ''' exact spelling.
    ''' </summary>
    <Column(Storage:="_RahPelesayerNam", DbType:="NVarChar(1000)")> _
    Public Property RahPelesayerNam() As String
        Get
            Return Me._RahPelesayerNam
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RahPelesayerNam, value) = False) Then
                Me.SendPropertyChanging()
                Me._RahPelesayerNam = value
                Me.SendPropertyChanged("RahPelesayerNam")
            End If
        End Set
    End Property

    <Column(Storage:="_ShisheJedare", DbType:="NVarChar(5)")> _
    Public Property ShisheJedare() As String
        Get
            Return Me._ShisheJedare
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShisheJedare, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShisheJedare = value
                Me.SendPropertyChanged("ShisheJedare")
            End If
        End Set
    End Property

    <Column(Storage:="_ShisheEnekasi", DbType:="NVarChar(5)")> _
    Public Property ShisheEnekasi() As String
        Get
            Return Me._ShisheEnekasi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShisheEnekasi, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShisheEnekasi = value
                Me.SendPropertyChanged("ShisheEnekasi")
            End If
        End Set
    End Property

    <Column(Storage:="_ShisheSade", DbType:="NVarChar(5)")> _
    Public Property ShisheSade() As String
        Get
            Return Me._ShisheSade
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShisheSade, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShisheSade = value
                Me.SendPropertyChanged("ShisheSade")
            End If
        End Set
    End Property

    <Column(Storage:="_ShisheMoshajar", DbType:="NVarChar(5)")> _
    Public Property ShisheMoshajar() As String
        Get
            Return Me._ShisheMoshajar
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShisheMoshajar, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShisheMoshajar = value
                Me.SendPropertyChanged("ShisheMoshajar")
            End If
        End Set
    End Property

    <Column(Storage:="_ShisheRangi", DbType:="NVarChar(5)")> _
    Public Property ShisheRangi() As String
        Get
            Return Me._ShisheRangi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShisheRangi, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShisheRangi = value
                Me.SendPropertyChanged("ShisheRangi")
            End If
        End Set
    End Property

    <Column(Storage:="_ShisheSayer", DbType:="NVarChar(5)")> _
    Public Property ShisheSayer() As String
        Get
            Return Me._ShisheSayer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShisheSayer, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShisheSayer = value
                Me.SendPropertyChanged("ShisheSayer")
            End If
        End Set
    End Property

    <Column(Storage:="_ShisheSayerNam", DbType:="NVarChar(1000)")> _
    Public Property ShisheSayerNam() As String
        Get
            Return Me._ShisheSayerNam
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShisheSayerNam, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShisheSayerNam = value
                Me.SendPropertyChanged("ShisheSayerNam")
            End If
        End Set
    End Property

    <Column(Storage:="_AyegeRotobati", DbType:="NVarChar(5)")> _
    Public Property AyegeRotobati() As String
        Get
            Return Me._AyegeRotobati
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AyegeRotobati, value) = False) Then
                Me.SendPropertyChanging()
                Me._AyegeRotobati = value
                Me.SendPropertyChanged("AyegeRotobati")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext reads and writes this column through the field named in Storage, not through
    ''' this property. Logic added to the getter or setter therefore does not run when rows are
    ''' loaded.
    ''' </summary>
    <Column(Storage:="_AyegeRotobatiNam", DbType:="NVarChar(1000)")> _
    Public Property AyegeRotobatiNam() As String
        Get
            Return Me._AyegeRotobatiNam
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AyegeRotobatiNam, value) = False) Then
                Me.SendPropertyChanging()
                Me._AyegeRotobatiNam = value
                Me.SendPropertyChanged("AyegeRotobatiNam")
            End If
        End Set
    End Property

    <Column(Storage:="_HararatiKaf", DbType:="NVarChar(5)")> _
    Public Property HararatiKaf() As String
        Get
            Return Me._HararatiKaf
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._HararatiKaf, value) = False) Then
                Me.SendPropertyChanging()
                Me._HararatiKaf = value
                Me.SendPropertyChanged("HararatiKaf")
            End If
        End Set
    End Property

    <Column(Storage:="_HararatiKafNam", DbType:="NVarChar(1000)")> _
    Public Property HararatiKafNam() As String
        Get
            Return Me._HararatiKafNam
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._HararatiKafNam, value) = False) Then
                Me.SendPropertyChanging()
                Me._HararatiKafNam = value
                Me.SendPropertyChanged("HararatiKafNam")
            End If
        End Set
    End Property

    <Column(Storage:="_HararatiSagf", DbType:="NVarChar(5)")> _
    Public Property HararatiSagf() As String
        Get
            Return Me._HararatiSagf
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._HararatiSagf, value) = False) Then
                Me.SendPropertyChanging()
                Me._HararatiSagf = value
                Me.SendPropertyChanged("HararatiSagf")
            End If
        End Set
    End Property

    <Column(Storage:="_HararatiSagfNam", DbType:="NVarChar(1000)")> _
    Public Property HararatiSagfNam() As String
        Get
            Return Me._HararatiSagfNam
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._HararatiSagfNam, value) = False) Then
                Me.SendPropertyChanging()
                Me._HararatiSagfNam = value
                Me.SendPropertyChanged("HararatiSagfNam")
            End If
        End Set
    End Property

    <Column(Storage:="_HararatiDivar", DbType:="NVarChar(5)")> _
    Public Property HararatiDivar() As String
        Get
            Return Me._HararatiDivar
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._HararatiDivar, value) = False) Then
                Me.SendPropertyChanging()
                Me._HararatiDivar = value
                Me.SendPropertyChanged("HararatiDivar")
            End If
        End Set
    End Property

    <Column(Storage:="_HararatiDivarNam", DbType:="NVarChar(1000)")> _
    Public Property HararatiDivarNam() As String
        Get
            Return Me._HararatiDivarNam
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._HararatiDivarNam, value) = False) Then
                Me.SendPropertyChanging()
                Me._HararatiDivarNam = value
                Me.SendPropertyChanged("HararatiDivarNam")
            End If
        End Set
    End Property

    <Column(Storage:="_SystemMamoli", DbType:="NVarChar(5)")> _
    Public Property SystemMamoli() As String
        Get
            Return Me._SystemMamoli
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SystemMamoli, value) = False) Then
                Me.SendPropertyChanging()
                Me._SystemMamoli = value
                Me.SendPropertyChanged("SystemMamoli")
            End If
        End Set
    End Property

    <Column(Storage:="_SystemBargi", DbType:="NVarChar(5)")> _
    Public Property SystemBargi() As String
        Get
            Return Me._SystemBargi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SystemBargi, value) = False) Then
                Me.SendPropertyChanging()
                Me._SystemBargi = value
                Me.SendPropertyChanged("SystemBargi")
            End If
        End Set
    End Property

    <Column(Storage:="_SystemAsansor", DbType:="NVarChar(5)")> _
    Public Property SystemAsansor() As String
        Get
            Return Me._SystemAsansor
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SystemAsansor, value) = False) Then
                Me.SendPropertyChanging()
                Me._SystemAsansor = value
                Me.SendPropertyChanged("SystemAsansor")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the last mapped column. A new column must get its own field, a Column attribute
    ''' whose Storage names that field, and a setter that calls both helpers in the same order, or
    ''' the DataContext will not notice changes to it.
    ''' </summary>
    <Column(Storage:="_SystemFarar", DbType:="NVarChar(5)")> _
    Public Property SystemFarar() As String
        Get
            Return Me._SystemFarar
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SystemFarar, value) = False) Then
                Me.SendPropertyChanging()
                Me._SystemFarar = value
                Me.SendPropertyChanged("SystemFarar")
            End If
        End Set
    End Property
#End Region

#Region "Events"
    ''' <summary>
    ''' This event is raised before a field changes. A DataContext that tracks the entity subscribes
    ''' to it when the entity is attached or loaded.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' Raised after a field has changed, carrying the property's name for binding and other
    ''' observers.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' One Shared instance serves every entity and every property, because the Changing
    ''' notification carries no property name; String.Empty stands for "some property". Sharing the
    ''' instance avoids allocating event arguments on each assignment.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

#Region "Helper methods"
    ''' <summary>
    ''' Overridable, so a derived class can add work before a change, but an override must still
    ''' raise the event or the DataContext will not capture original values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the
        ' PropertyChanging event. Testing it for Nothing skips raising the event when nobody has
        ' subscribed.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Overridable like SendPropertyChanging. Unlike that helper, it builds fresh arguments on each
    ''' call because every notification carries a different property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            ' The event is raised on the thread doing the assignment. Handlers such as bound
            ' controls therefore run on that thread during the setter, before the setter returns.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region


End Class
