''' <summary>
''' Maps to the table dbo.tblParvandeTajhizatNasb. Both change interfaces are implemented so a
''' DataContext can track edits through these notices. Without them it would have to keep a copy of
''' every loaded object and compare the copies.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblParvandeTajhizatNasb")> _
Public Class tblParvandeTajhizatNasb
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
#Region " Private Fields "
    ''' <summary>
    ''' Each field is named in the Storage argument of its column attribute. Renaming a field
    ''' without changing that string breaks loading and saving of the column.
    ''' </summary>
    Private _ParvandeID As Integer

    ''' <summary>
    ''' Every equipment group has four text fields with the suffixes Tedad, Zarfiat, Sazande and
    ''' Estandard. All of them are nullable in the database.
    ''' </summary>
    Private _ChilerTedad As String

    ''' <summary>
    ''' This field is declared NVarChar(50) in its column attribute. It is the only Zarfiat column
    ''' limited to 50 characters, because every other group's Zarfiat column allows 1000. A capacity
    ''' text that fits elsewhere may exceed the declared size here.
    ''' </summary>
    Private _ChilerZarfiat As String

    Private _ChilerSazande As String

    Private _ChilerEstandard As String

    Private _BorjTedad As String

    Private _BorjZarfiat As String

    Private _BorjSazande As String

    Private _BorjEstandard As String

    ''' <summary>
    ''' KolerAbi is the only group with a fifth, unsuffixed field beside its four suffixed ones. The
    ''' KolerGazi group that follows has no matching unsuffixed field. Code that loops over groups
    ''' and expects exactly four fields each has to treat this one separately.
    ''' </summary>
    Private _KolerAbi As String

    Private _KolerAbiTedad As String

    Private _KolerAbiZarfiat As String

    Private _KolerAbiSazande As String

    Private _KolerAbiEstandard As String

    Private _KolerGaziTedad As String

    Private _KolerGaziZarfiat As String

    Private _KolerGaziSazande As String

    Private _KolerGaziEstandard As String

    Private _DigTedad As String

    Private _DigZarfiat As String

    Private _DigSazande As String

    Private _DigEstandard As String

    Private _BokhariTedad As String

    Private _BokhariZarfiat As String

    Private _BokhariSazande As String

    Private _BokhariEstandard As String

    Private _ShomineTedad As String

    Private _ShomineZarfiat As String

    Private _ShomineSazande As String

    Private _ShomineEstandard As String

    Private _PakeijTedad As String

    Private _PakeijZarfiat As String

    Private _PakeijSazande As String

    Private _PakeijEstandard As String

    Private _SakhtiGirTedad As String

    Private _SakhtiGirZarfiat As String

    Private _SakhtiGirSazande As String

    Private _SakhtiGirEstandard As String

    Private _PompTedad As String

    Private _PompZarfiat As String

    Private _PompSazande As String

    Private _PompEstandard As String

    Private _RadiotorTedad As String

    Private _RadiotorZarfiat As String

    ''' <summary>
    ''' The field is spelled RadiototSazande, while the three sibling fields of the Radiotor group
    ''' use Radiotor. The Storage string names this exact spelling, so renaming the field alone
    ''' leaves the mapping pointing at a member that no longer exists.
    ''' </summary>
    Private _RadiototSazande As String

    Private _RadiotorEstandard As String

    Private _FanTedad As String

    Private _FanZarfiat As String

    Private _FanSazande As String

    Private _FanEstandard As String

    Private _MakhzanAbTedad As String

    Private _MakhzanAbZarfiat As String

    Private _MakhzanAbSazande As String

    Private _MakhzanAbEstandard As String

    Private _MakhzanAtashTedad As String

    Private _MakhzanAtashZarfiat As String

    Private _MakhzanAtashSazande As String

    Private _MakhzanAtashEstandard As String

    Private _JheneratorTedad As String

    Private _JheneratorZarfiat As String

    Private _JheneratorSazande As String

    ''' <summary>
    ''' The field is spelled Estendard rather than the Estandard used by every other group. The
    ''' Storage string and the notified name repeat that spelling, so a search by the Estandard
    ''' suffix will not find it.
    ''' </summary>
    Private _JheneratorEstendard As String

    Private _DizelTedad As String

    Private _DizelZarfiat As String

    Private _DizelSazande As String

    Private _DizelEstandard As String

    Private _LavazemTedad As String

    Private _LavazemZarfiat As String

    Private _LavazemSazande As String

    Private _LavazemEstandard As String

    Private _ShirAlatTedad As String

    Private _ShirAlatZarfiat As String

    Private _ShirAlatSazande As String

    Private _ShirAlatEstandard As String

    ''' <summary>
    ''' This is the only field name that starts with a lowercase letter. The Storage string of fild1
    ''' repeats that exact casing, and so does the name passed to SendPropertyChanged.
    ''' </summary>
    Private _fild1 As String

    Private _Fild2 As String

    ''' <summary>
    ''' Fild2 and Fild3 share the NVarChar(4000) type of fild1. These three are the widest text
    ''' columns in the table, four times the 1000 allowed for most Zarfiat and Sazande columns.
    ''' </summary>
    Private _Fild3 As String

    ''' <summary>
    ''' Apart from ParvandeID, these three are the only fields that are not strings. They are
    ''' nullable so that a NULL column loads as Nothing instead of failing.
    ''' </summary>
    Private _Fild4 As System.Nullable(Of Integer)

    ''' <summary>
    ''' Like Fild4, this field starts as Nothing and receives Nothing when its column is NULL.
    ''' HasValue is therefore the way to tell a stored 0 apart from no value at all.
    ''' </summary>
    Private _Fild5 As System.Nullable(Of Integer)

    ''' <summary>
    ''' This is the last mapped field. Fild6 uses the same Nullable equality test in its setter as
    ''' Fild4 and Fild5, so Nothing and 0 count as different values here too.
    ''' </summary>
    Private _Fild6 As System.Nullable(Of Integer)

#End Region

    ''' <summary>
    ''' No field gets a starting value. Every String property is Nothing, which is saved as NULL.
    ''' Fild4 to Fild6 are Nothing, and ParvandeID is 0 until it is assigned.
    ''' </summary>
    Public Sub New()
        ' Only the base Object constructor runs. Nothing subscribes to PropertyChanging or
        ' PropertyChanged yet, so setters called on a fresh instance store their values without
        ' raising either event. That lasts until a DataContext or another listener attaches
        ' handlers.
        MyBase.New()
    End Sub

#Region " Public properties "
    ''' <summary>
    ''' ParvandeID is the only NOT NULL column, so each row belongs to exactly one ParvandeID.
    ''' Because Storage names the field, LINQ to SQL fills _ParvandeID directly when loading rows
    ''' and does not go through this setter. Loading therefore raises no change notices. The same
    ''' holds for every column below.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property ParvandeID() As Integer
        Get
            ' The getter reads the field directly, so it never queries the database or raises an
            ' event. The column is not marked IsDbGenerated, so the caller must supply the key.
            ' Two new objects both left at 0 share key 0, and adding both to one DataContext fails
            ' because that key is already in use.
            Return Me._ParvandeID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current key again raises nothing. ParvandeID is the primary key and so
            ' the entity's identity in LINQ to SQL. LINQ to SQL refuses a change to an identity
            ' member of an object already attached to a DataContext, so set the key before the
            ' object is inserted. A new instance starts with 0.
            If ((Me._ParvandeID = value) _
                        = False) Then
                ' The changing notice must go out before the field is written. In LINQ to SQL, the
                ' DataContext copies the entity's original values when it gets this notice. If the
                ' field were written first, that copy would already hold the new value. At submit
                ' time no difference would be found and the edit would not be saved. Every setter
                ' below keeps this order.
                Me.SendPropertyChanging()
                ' The write sits between the two notices. Example: changing the key from 5 to 7
                ' raises PropertyChanging while the field still holds 5. It then raises
                ' PropertyChanged with the name ParvandeID once the field holds 7. Assigning 7 a
                ' second time skips all three steps, because the integer comparison finds them
                ' equal.
                Me._ParvandeID = value
                ' Sent only once the field holds the new value, so a handler reading the property
                ' sees the updated text.
                Me.SendPropertyChanged("ParvandeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The quantity is kept as text, so no numeric check or range applies anywhere in this class.
    ''' The column holds at most 50 characters, and nothing here checks the length before saving.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ChilerTedad", DbType:="NVarChar(50)")> _
    Public Property ChilerTedad() As String
        Get
            ' The getter returns Nothing for a NULL column or an unassigned property, and
            ' otherwise the text exactly as it was loaded or set. A caller that needs a number has
            ' to parse it. That caller also has to decide what Nothing, an empty string or
            ' non-numeric text means.
            Return Me._ChilerTedad
        End Get
        Set(ByVal value As String)
            ' The Shared String.Equals compares ordinally and accepts Nothing on either side, and
            ' Nothing equals only Nothing. Values that differ only in case or in leading zeros,
            ' such as "2" and "02", count as different. Any difference raises both notices and
            ' marks the row as changed. Assigning the value already held raises nothing, so no
            ' update is queued. Every String property below uses the same comparison.
            If (String.Equals(Me._ChilerTedad, value) = False) Then
                ' Example: the field holds Nothing and the caller assigns an empty string.
                ' String.Equals finds Nothing and an empty string different, so both notices fire
                ' and the row is marked changed. The next submit writes an empty string instead of
                ' NULL. Assigning Nothing afterwards counts as another change.
                Me.SendPropertyChanging()
                Me._ChilerTedad = value
                ' The name passed here is a string literal and is not derived from the property.
                ' Renaming ChilerTedad therefore means updating this string too. Otherwise
                ' listeners receive a name that matches no property.
                Me.SendPropertyChanged("ChilerTedad")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This Zarfiat column is declared NVarChar(50), unlike every other Zarfiat column, which
    ''' allows 1000. A capacity text copied from another group's Zarfiat property may fit there and
    ''' still exceed the size declared here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ChilerZarfiat", DbType:="NVarChar(50)")> _
    Public Property ChilerZarfiat() As String
        Get
            Return Me._ChilerZarfiat
        End Get
        Set(ByVal value As String)
            ' This setter uses the same ordinal, null-aware comparison as ChilerTedad. Example:
            ' assigning 12 followed by a space to a field holding 12 counts as a change. Both
            ' notices fire and the trailing space is written at the next submit.
            If (String.Equals(Me._ChilerZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._ChilerZarfiat = value
                Me.SendPropertyChanged("ChilerZarfiat")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sazande columns hold up to 1000 characters, and most Estandard columns hold up to 50. The
    ''' setters do not check these limits, so longer values reach the database unchanged.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ChilerSazande", DbType:="NVarChar(1000)")> _
    Public Property ChilerSazande() As String
        Get
            ' The value is returned without trimming or other normalisation, and the setter stores
            ' it unchanged. Text saved with surrounding spaces or line breaks therefore comes back
            ' exactly as written, within the 1000 characters the column declares.
            Return Me._ChilerSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ChilerSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._ChilerSazande = value
                Me.SendPropertyChanged("ChilerSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ChilerEstandard", DbType:="NVarChar(50)")> _
    Public Property ChilerEstandard() As String
        Get
            Return Me._ChilerEstandard
        End Get
        Set(ByVal value As String)
            ' Case matters in this test. Replacing a loaded value written in lowercase with the
            ' same letters in uppercase raises both notices and queues an update, even though the
            ' text reads the same to a user.
            If (String.Equals(Me._ChilerEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._ChilerEstandard = value
                Me.SendPropertyChanged("ChilerEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Most Tedad columns allow 50 characters. This one, KolerAbiTedad and KolerGaziTedad allow
    ''' 1000.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BorjTedad", DbType:="NVarChar(1000)")> _
    Public Property BorjTedad() As String
        Get
            ' BorjTedad allows 1000 characters, unlike the 50 declared for most Tedad columns.
            ' Code that sizes inputs or checks lengths from one Tedad column cannot assume the
            ' same limit for all of them.
            Return Me._BorjTedad
        End Get
        Set(ByVal value As String)
            ' Every Borj column except BorjEstandard allows 1000 characters. A value moved between
            ' the columns of this group can therefore fit three of them and still exceed the
            ' declared size of the fourth.
            If (String.Equals(Me._BorjTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._BorjTedad = value
                Me.SendPropertyChanged("BorjTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BorjZarfiat", DbType:="NVarChar(1000)")> _
    Public Property BorjZarfiat() As String
        Get
            Return Me._BorjZarfiat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BorjZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._BorjZarfiat = value
                Me.SendPropertyChanged("BorjZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BorjSazande", DbType:="NVarChar(1000)")> _
    Public Property BorjSazande() As String
        Get
            Return Me._BorjSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BorjSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._BorjSazande = value
                Me.SendPropertyChanged("BorjSazande")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Most Estandard columns are declared NVarChar(50), as this one is. Only MakhzanAtashEstandard
    ''' and LavazemEstandard are declared with 1000.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BorjEstandard", DbType:="NVarChar(50)")> _
    Public Property BorjEstandard() As String
        Get
            Return Me._BorjEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BorjEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._BorjEstandard = value
                Me.SendPropertyChanged("BorjEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' KolerAbi has no suffix. It is a separate 1000-character column beside the four KolerAbi
    ''' columns that follow.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KolerAbi", DbType:="NVarChar(1000)")> _
    Public Property KolerAbi() As String
        Get
            ' This value is independent of the suffixed KolerAbi properties. Setting those never
            ' changes it, and setting this one raises a PropertyChanged notice named KolerAbi and
            ' nothing else.
            Return Me._KolerAbi
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KolerAbi, value) = False) Then
                Me.SendPropertyChanging()
                Me._KolerAbi = value
                Me.SendPropertyChanged("KolerAbi")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KolerAbiTedad", DbType:="NVarChar(1000)")> _
    Public Property KolerAbiTedad() As String
        Get
            ' No column sets UpdateCheck and none is a version column, so LINQ to SQL applies its
            ' default optimistic check. When a changed row is saved, the original values held for
            ' this object are matched against the row in the database. If another writer changed
            ' the row in the meantime, the submit fails with a change conflict.
            Return Me._KolerAbiTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KolerAbiTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._KolerAbiTedad = value
                Me.SendPropertyChanged("KolerAbiTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KolerAbiZarfiat", DbType:="NVarChar(1000)")> _
    Public Property KolerAbiZarfiat() As String
        Get
            Return Me._KolerAbiZarfiat
        End Get
        Set(ByVal value As String)
            ' Example: the loaded value is 2 x 500 and the caller assigns 2 x 500 again.
            ' String.Equals returns True, no event fires and the DataContext keeps the row
            ' unmodified.
            If (String.Equals(Me._KolerAbiZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._KolerAbiZarfiat = value
                Me.SendPropertyChanged("KolerAbiZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KolerAbiSazande", DbType:="NVarChar(1000)")> _
    Public Property KolerAbiSazande() As String
        Get
            Return Me._KolerAbiSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KolerAbiSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._KolerAbiSazande = value
                Me.SendPropertyChanged("KolerAbiSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KolerAbiEstandard", DbType:="NVarChar(50)")> _
    Public Property KolerAbiEstandard() As String
        Get
            ' Of the five KolerAbi columns, this is the only one limited to 50 characters.
            ' KolerAbi and the other three suffixed columns allow 1000.
            Return Me._KolerAbiEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KolerAbiEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._KolerAbiEstandard = value
                Me.SendPropertyChanged("KolerAbiEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' KolerGazi repeats KolerAbi's sizes for its four columns: 1000 for Tedad, Zarfiat and
    ''' Sazande, and 50 for Estandard. It has no unsuffixed column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KolerGaziTedad", DbType:="NVarChar(1000)")> _
    Public Property KolerGaziTedad() As String
        Get
            Return Me._KolerGaziTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KolerGaziTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._KolerGaziTedad = value
                Me.SendPropertyChanged("KolerGaziTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KolerGaziZarfiat", DbType:="NVarChar(1000)")> _
    Public Property KolerGaziZarfiat() As String
        Get
            Return Me._KolerGaziZarfiat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KolerGaziZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                ' Handlers run synchronously inside this setter. If a PropertyChanging handler
                ' throws, the field keeps its old value. If a PropertyChanged handler throws, the
                ' new value is already stored, and the exception reaches whoever assigned the
                ' property.
                Me._KolerGaziZarfiat = value
                Me.SendPropertyChanged("KolerGaziZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KolerGaziSazande", DbType:="NVarChar(1000)")> _
    Public Property KolerGaziSazande() As String
        Get
            Return Me._KolerGaziSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KolerGaziSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._KolerGaziSazande = value
                Me.SendPropertyChanged("KolerGaziSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KolerGaziEstandard", DbType:="NVarChar(50)")> _
    Public Property KolerGaziEstandard() As String
        Get
            Return Me._KolerGaziEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._KolerGaziEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._KolerGaziEstandard = value
                Me.SendPropertyChanged("KolerGaziEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' From the Dig group on, every group uses the same sizes, except MakhzanAtash and Lavazem.
    ''' Those sizes are 50 for Tedad and Estandard and 1000 for Zarfiat and Sazande.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DigTedad", DbType:="NVarChar(50)")> _
    Public Property DigTedad() As String
        Get
            Return Me._DigTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DigTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._DigTedad = value
                Me.SendPropertyChanged("DigTedad")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DbType text is used when a DataContext creates the table from this mapping. Changing it
    ''' here does not alter a table that already exists.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DigZarfiat", DbType:="NVarChar(1000)")> _
    Public Property DigZarfiat() As String
        Get
            Return Me._DigZarfiat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DigZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._DigZarfiat = value
                Me.SendPropertyChanged("DigZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DigSazande", DbType:="NVarChar(1000)")> _
    Public Property DigSazande() As String
        Get
            Return Me._DigSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DigSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._DigSazande = value
                Me.SendPropertyChanged("DigSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DigEstandard", DbType:="NVarChar(50)")> _
    Public Property DigEstandard() As String
        Get
            Return Me._DigEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DigEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._DigEstandard = value
                Me.SendPropertyChanged("DigEstandard")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BokhariTedad", DbType:="NVarChar(50)")> _
    Public Property BokhariTedad() As String
        Get
            ' An empty string and Nothing come back as different values here, because the setter
            ' stores each exactly as given. A check for a missing quantity has to test for both.
            Return Me._BokhariTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BokhariTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._BokhariTedad = value
                Me.SendPropertyChanged("BokhariTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BokhariZarfiat", DbType:="NVarChar(1000)")> _
    Public Property BokhariZarfiat() As String
        Get
            Return Me._BokhariZarfiat
        End Get
        Set(ByVal value As String)
            ' Example: replacing 10 kW with 10 KW is a change, because the comparison is ordinal.
            ' Both notices fire, and the new casing is written at the next submit.
            If (String.Equals(Me._BokhariZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._BokhariZarfiat = value
                Me.SendPropertyChanged("BokhariZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BokhariSazande", DbType:="NVarChar(1000)")> _
    Public Property BokhariSazande() As String
        Get
            Return Me._BokhariSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BokhariSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._BokhariSazande = value
                Me.SendPropertyChanged("BokhariSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BokhariEstandard", DbType:="NVarChar(50)")> _
    Public Property BokhariEstandard() As String
        Get
            Return Me._BokhariEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BokhariEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._BokhariEstandard = value
                Me.SendPropertyChanged("BokhariEstandard")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomineTedad", DbType:="NVarChar(50)")> _
    Public Property ShomineTedad() As String
        Get
            ' Shomine uses the common sizes: this Tedad column takes at most 50 characters, while
            ' ShomineZarfiat and ShomineSazande take 1000.
            Return Me._ShomineTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShomineTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShomineTedad = value
                ' This PropertyChanged notice carries the text ShomineTedad. A listener that
                ' refreshes a single member relies on this string matching the property name
                ' exactly.
                Me.SendPropertyChanged("ShomineTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomineZarfiat", DbType:="NVarChar(1000)")> _
    Public Property ShomineZarfiat() As String
        Get
            Return Me._ShomineZarfiat
        End Get
        Set(ByVal value As String)
            ' The comparison works on the whole string. Example: a value that differs from the
            ' stored one only in its last character, such as 300 against 301, raises both notices.
            If (String.Equals(Me._ShomineZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShomineZarfiat = value
                Me.SendPropertyChanged("ShomineZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomineSazande", DbType:="NVarChar(1000)")> _
    Public Property ShomineSazande() As String
        Get
            Return Me._ShomineSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShomineSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShomineSazande = value
                Me.SendPropertyChanged("ShomineSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomineEstandard", DbType:="NVarChar(50)")> _
    Public Property ShomineEstandard() As String
        Get
            Return Me._ShomineEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShomineEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShomineEstandard = value
                Me.SendPropertyChanged("ShomineEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Pakeij follows the common pattern of 50, 1000, 1000 and 50 characters for Tedad, Zarfiat,
    ''' Sazande and Estandard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PakeijTedad", DbType:="NVarChar(50)")> _
    Public Property PakeijTedad() As String
        Get
            Return Me._PakeijTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PakeijTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._PakeijTedad = value
                Me.SendPropertyChanged("PakeijTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PakeijZarfiat", DbType:="NVarChar(1000)")> _
    Public Property PakeijZarfiat() As String
        Get
            Return Me._PakeijZarfiat
        End Get
        Set(ByVal value As String)
            ' A trailing line break makes the value differ from the same text without it. Pasting
            ' text that carries an extra newline therefore marks the row changed and stores the
            ' newline.
            If (String.Equals(Me._PakeijZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._PakeijZarfiat = value
                Me.SendPropertyChanged("PakeijZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PakeijSazande", DbType:="NVarChar(1000)")> _
    Public Property PakeijSazande() As String
        Get
            Return Me._PakeijSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PakeijSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._PakeijSazande = value
                Me.SendPropertyChanged("PakeijSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PakeijEstandard", DbType:="NVarChar(50)")> _
    Public Property PakeijEstandard() As String
        Get
            Return Me._PakeijEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PakeijEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._PakeijEstandard = value
                Me.SendPropertyChanged("PakeijEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SakhtiGir uses the common sizes as well: Tedad and Estandard allow 50 characters, Zarfiat
    ''' and Sazande allow 1000.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SakhtiGirTedad", DbType:="NVarChar(50)")> _
    Public Property SakhtiGirTedad() As String
        Get
            Return Me._SakhtiGirTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SakhtiGirTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._SakhtiGirTedad = value
                Me.SendPropertyChanged("SakhtiGirTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SakhtiGirZarfiat", DbType:="NVarChar(1000)")> _
    Public Property SakhtiGirZarfiat() As String
        Get
            Return Me._SakhtiGirZarfiat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SakhtiGirZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._SakhtiGirZarfiat = value
                Me.SendPropertyChanged("SakhtiGirZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SakhtiGirSazande", DbType:="NVarChar(1000)")> _
    Public Property SakhtiGirSazande() As String
        Get
            Return Me._SakhtiGirSazande
        End Get
        Set(ByVal value As String)
            ' Example: the field is Nothing and Nothing is assigned. String.Equals(Nothing,
            ' Nothing) is True, so no notice fires and a row loaded with a NULL maker stays
            ' unmodified.
            If (String.Equals(Me._SakhtiGirSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._SakhtiGirSazande = value
                Me.SendPropertyChanged("SakhtiGirSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SakhtiGirEstandard", DbType:="NVarChar(50)")> _
    Public Property SakhtiGirEstandard() As String
        Get
            Return Me._SakhtiGirEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SakhtiGirEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._SakhtiGirEstandard = value
                Me.SendPropertyChanged("SakhtiGirEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Pomp follows the common pattern: 50 characters for Tedad and Estandard, 1000 for Zarfiat and
    ''' Sazande.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PompTedad", DbType:="NVarChar(50)")> _
    Public Property PompTedad() As String
        Get
            Return Me._PompTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PompTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._PompTedad = value
                Me.SendPropertyChanged("PompTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PompZarfiat", DbType:="NVarChar(1000)")> _
    Public Property PompZarfiat() As String
        Get
            Return Me._PompZarfiat
        End Get
        Set(ByVal value As String)
            ' Only an actual difference reaches the two notices. Reassigning every property of a
            ' loaded object with the same values therefore produces no update for this column.
            If (String.Equals(Me._PompZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._PompZarfiat = value
                Me.SendPropertyChanged("PompZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PompSazande", DbType:="NVarChar(1000)")> _
    Public Property PompSazande() As String
        Get
            Return Me._PompSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PompSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._PompSazande = value
                Me.SendPropertyChanged("PompSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PompEstandard", DbType:="NVarChar(50)")> _
    Public Property PompEstandard() As String
        Get
            Return Me._PompEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PompEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._PompEstandard = value
                Me.SendPropertyChanged("PompEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Radiotor group uses the common sizes. Its maker column alone carries the name
    ''' RadiototSazande, while Tedad, Zarfiat and Estandard carry the Radiotor prefix.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RadiotorTedad", DbType:="NVarChar(50)")> _
    Public Property RadiotorTedad() As String
        Get
            Return Me._RadiotorTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RadiotorTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._RadiotorTedad = value
                Me.SendPropertyChanged("RadiotorTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RadiotorZarfiat", DbType:="NVarChar(1000)")> _
    Public Property RadiotorZarfiat() As String
        Get
            Return Me._RadiotorZarfiat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RadiotorZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._RadiotorZarfiat = value
                Me.SendPropertyChanged("RadiotorZarfiat")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property, the field, the Storage string and the name passed to SendPropertyChanged all
    ''' use the spelling RadiototSazande. Storage must name the field exactly, and listeners find
    ''' the property by the notified name. Renaming one of them means renaming all four, and the
    ''' database column name as well.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RadiototSazande", DbType:="NVarChar(1000)")> _
    Public Property RadiototSazande() As String
        Get
            ' The value is reached only under the name RadiototSazande. Code that builds member
            ' names from the prefix Radiotor plus a suffix finds the other three columns of the
            ' group, but not this one.
            Return Me._RadiototSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RadiototSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._RadiototSazande = value
                ' Listeners receive RadiototSazande here, not a name beginning with Radiotor. A
                ' handler that filters notices by the group prefix will skip this one.
                Me.SendPropertyChanged("RadiototSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RadiotorEstandard", DbType:="NVarChar(50)")> _
    Public Property RadiotorEstandard() As String
        Get
            Return Me._RadiotorEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RadiotorEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._RadiotorEstandard = value
                Me.SendPropertyChanged("RadiotorEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fan follows the common pattern of 50, 1000, 1000 and 50 characters for its Tedad, Zarfiat,
    ''' Sazande and Estandard columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FanTedad", DbType:="NVarChar(50)")> _
    Public Property FanTedad() As String
        Get
            Return Me._FanTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FanTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._FanTedad = value
                Me.SendPropertyChanged("FanTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FanZarfiat", DbType:="NVarChar(1000)")> _
    Public Property FanZarfiat() As String
        Get
            Return Me._FanZarfiat
        End Get
        Set(ByVal value As String)
            ' The test compares against the value currently held in the field. Example: changing
            ' 5000 to 6000 and then back to 5000 raises both notices on each of the two
            ' assignments.
            If (String.Equals(Me._FanZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._FanZarfiat = value
                Me.SendPropertyChanged("FanZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FanSazande", DbType:="NVarChar(1000)")> _
    Public Property FanSazande() As String
        Get
            Return Me._FanSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FanSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._FanSazande = value
                Me.SendPropertyChanged("FanSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FanEstandard", DbType:="NVarChar(50)")> _
    Public Property FanEstandard() As String
        Get
            Return Me._FanEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FanEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._FanEstandard = value
                Me.SendPropertyChanged("FanEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' MakhzanAb uses the common sizes, unlike MakhzanAtash, which follows it and swaps the sizes
    ''' of its last two columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MakhzanAbTedad", DbType:="NVarChar(50)")> _
    Public Property MakhzanAbTedad() As String
        Get
            Return Me._MakhzanAbTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MakhzanAbTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._MakhzanAbTedad = value
                Me.SendPropertyChanged("MakhzanAbTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MakhzanAbZarfiat", DbType:="NVarChar(1000)")> _
    Public Property MakhzanAbZarfiat() As String
        Get
            Return Me._MakhzanAbZarfiat
        End Get
        Set(ByVal value As String)
            ' An empty string replacing a loaded NULL counts as a change here, as in every String
            ' setter of this class, so the saved column then holds an empty string rather than
            ' NULL.
            If (String.Equals(Me._MakhzanAbZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._MakhzanAbZarfiat = value
                Me.SendPropertyChanged("MakhzanAbZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MakhzanAbSazande", DbType:="NVarChar(1000)")> _
    Public Property MakhzanAbSazande() As String
        Get
            Return Me._MakhzanAbSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MakhzanAbSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._MakhzanAbSazande = value
                Me.SendPropertyChanged("MakhzanAbSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MakhzanAbEstandard", DbType:="NVarChar(50)")> _
    Public Property MakhzanAbEstandard() As String
        Get
            Return Me._MakhzanAbEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MakhzanAbEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._MakhzanAbEstandard = value
                Me.SendPropertyChanged("MakhzanAbEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Tedad and Zarfiat in this group keep the usual 50 and 1000 sizes. Only its Sazande and
    ''' Estandard columns differ from the common pattern.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MakhzanAtashTedad", DbType:="NVarChar(50)")> _
    Public Property MakhzanAtashTedad() As String
        Get
            Return Me._MakhzanAtashTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MakhzanAtashTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._MakhzanAtashTedad = value
                Me.SendPropertyChanged("MakhzanAtashTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MakhzanAtashZarfiat", DbType:="NVarChar(1000)")> _
    Public Property MakhzanAtashZarfiat() As String
        Get
            Return Me._MakhzanAtashZarfiat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MakhzanAtashZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._MakhzanAtashZarfiat = value
                Me.SendPropertyChanged("MakhzanAtashZarfiat")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This Sazande column allows only 50 characters, while MakhzanAtashEstandard below allows
    ''' 1000. That is the reverse of the other equipment groups.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MakhzanAtashSazande", DbType:="NVarChar(50)")> _
    Public Property MakhzanAtashSazande() As String
        Get
            ' Example: a 60-character maker name fits every other Sazande column, which allow 1000
            ' characters, but exceeds the 50 declared for this column.
            Return Me._MakhzanAtashSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MakhzanAtashSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._MakhzanAtashSazande = value
                Me.SendPropertyChanged("MakhzanAtashSazande")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This Estandard column allows 1000 characters, not 50 as in most groups.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MakhzanAtashEstandard", DbType:="NVarChar(1000)")> _
    Public Property MakhzanAtashEstandard() As String
        Get
            ' Together with LavazemEstandard, this is one of only two Estandard columns declared
            ' with 1000 characters.
            Return Me._MakhzanAtashEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MakhzanAtashEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._MakhzanAtashEstandard = value
                Me.SendPropertyChanged("MakhzanAtashEstandard")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JheneratorTedad", DbType:="NVarChar(50)")> _
    Public Property JheneratorTedad() As String
        Get
            ' Jhenerator uses the common sizes. Its Estandard member, however, is spelled
            ' Estendard.
            Return Me._JheneratorTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._JheneratorTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._JheneratorTedad = value
                Me.SendPropertyChanged("JheneratorTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JheneratorZarfiat", DbType:="NVarChar(1000)")> _
    Public Property JheneratorZarfiat() As String
        Get
            Return Me._JheneratorZarfiat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._JheneratorZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._JheneratorZarfiat = value
                Me.SendPropertyChanged("JheneratorZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JheneratorSazande", DbType:="NVarChar(1000)")> _
    Public Property JheneratorSazande() As String
        Get
            Return Me._JheneratorSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._JheneratorSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._JheneratorSazande = value
                Me.SendPropertyChanged("JheneratorSazande")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property, field, Storage string and notified name all use the spelling
    ''' JheneratorEstendard. They have to stay identical to each other for loading and change
    ''' notices to keep working.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JheneratorEstendard", DbType:="NVarChar(50)")> _
    Public Property JheneratorEstendard() As String
        Get
            ' This is the only standard column whose name ends in Estendard. A lookup by the
            ' suffix Estandard, or a loop that builds names from group prefixes, misses it.
            Return Me._JheneratorEstendard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._JheneratorEstendard, value) = False) Then
                Me.SendPropertyChanging()
                Me._JheneratorEstendard = value
                ' The notified name keeps the Estendard spelling. Listeners that compare against a
                ' name built with Estandard will not match this notice.
                Me.SendPropertyChanged("JheneratorEstendard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Dizel follows the common pattern of 50, 1000, 1000 and 50 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DizelTedad", DbType:="NVarChar(50)")> _
    Public Property DizelTedad() As String
        Get
            Return Me._DizelTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DizelTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._DizelTedad = value
                Me.SendPropertyChanged("DizelTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DizelZarfiat", DbType:="NVarChar(1000)")> _
    Public Property DizelZarfiat() As String
        Get
            Return Me._DizelZarfiat
        End Get
        Set(ByVal value As String)
            ' Each setter of this class raises its own notices. Assigning several Dizel columns
            ' one after another therefore produces one PropertyChanging and one PropertyChanged
            ' per column whose value actually differs.
            If (String.Equals(Me._DizelZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._DizelZarfiat = value
                Me.SendPropertyChanged("DizelZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DizelSazande", DbType:="NVarChar(1000)")> _
    Public Property DizelSazande() As String
        Get
            Return Me._DizelSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DizelSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._DizelSazande = value
                Me.SendPropertyChanged("DizelSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DizelEstandard", DbType:="NVarChar(50)")> _
    Public Property DizelEstandard() As String
        Get
            Return Me._DizelEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DizelEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._DizelEstandard = value
                Me.SendPropertyChanged("DizelEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Lavazem keeps 50 characters for Tedad and 1000 for Zarfiat and Sazande. It differs from the
    ''' common pattern only in its Estandard column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LavazemTedad", DbType:="NVarChar(50)")> _
    Public Property LavazemTedad() As String
        Get
            Return Me._LavazemTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LavazemTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._LavazemTedad = value
                Me.SendPropertyChanged("LavazemTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LavazemZarfiat", DbType:="NVarChar(1000)")> _
    Public Property LavazemZarfiat() As String
        Get
            Return Me._LavazemZarfiat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LavazemZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._LavazemZarfiat = value
                Me.SendPropertyChanged("LavazemZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LavazemSazande", DbType:="NVarChar(1000)")> _
    Public Property LavazemSazande() As String
        Get
            Return Me._LavazemSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LavazemSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._LavazemSazande = value
                Me.SendPropertyChanged("LavazemSazande")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This Estandard column allows 1000 characters, not 50 as in most groups.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LavazemEstandard", DbType:="NVarChar(1000)")> _
    Public Property LavazemEstandard() As String
        Get
            ' Here the getter can return up to 1000 characters. Code that treats every Estandard
            ' value as fitting in 50 characters does not hold for this column or for
            ' MakhzanAtashEstandard.
            Return Me._LavazemEstandard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LavazemEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._LavazemEstandard = value
                Me.SendPropertyChanged("LavazemEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ShirAlat is the last equipment group and uses the common sizes of 50, 1000, 1000 and 50
    ''' characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShirAlatTedad", DbType:="NVarChar(50)")> _
    Public Property ShirAlatTedad() As String
        Get
            Return Me._ShirAlatTedad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShirAlatTedad, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShirAlatTedad = value
                Me.SendPropertyChanged("ShirAlatTedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShirAlatZarfiat", DbType:="NVarChar(1000)")> _
    Public Property ShirAlatZarfiat() As String
        Get
            Return Me._ShirAlatZarfiat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShirAlatZarfiat, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShirAlatZarfiat = value
                Me.SendPropertyChanged("ShirAlatZarfiat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShirAlatSazande", DbType:="NVarChar(1000)")> _
    Public Property ShirAlatSazande() As String
        Get
            Return Me._ShirAlatSazande
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShirAlatSazande, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShirAlatSazande = value
                Me.SendPropertyChanged("ShirAlatSazande")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShirAlatEstandard", DbType:="NVarChar(50)")> _
    Public Property ShirAlatEstandard() As String
        Get
            Return Me._ShirAlatEstandard
        End Get
        Set(ByVal value As String)
            ' The same ordinal, null-aware comparison applies here as in every String setter. It
            ' treats an unchanged value as no change and any other value, including Nothing, as a
            ' change.
            If (String.Equals(Me._ShirAlatEstandard, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShirAlatEstandard = value
                Me.SendPropertyChanged("ShirAlatEstandard")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text columns of up to 4000 characters, nullable. The first is spelled with a lowercase f,
    ''' and its Storage string and notified name keep that spelling.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild1", DbType:="NVarChar(4000)")> _
    Public Property fild1() As String
        Get
            ' VB ignores case, so source code may call this property Fild1. The notice, however,
            ' carries fild1, and any listener comparing names ordinally has to use that casing.
            Return Me._fild1
        End Get
        Set(ByVal value As String)
            ' These text columns allow 4000 characters. The same comparison still decides whether
            ' an assignment raises notices, so a long value reassigned unchanged costs one string
            ' comparison and nothing more.
            If (String.Equals(Me._fild1, value) = False) Then
                Me.SendPropertyChanging()
                Me._fild1 = value
                Me.SendPropertyChanged("fild1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fild2", DbType:="NVarChar(4000)")> _
    Public Property Fild2() As String
        Get
            Return Me._Fild2
        End Get
        Set(ByVal value As String)
            ' Fild2 has the same size and comparison as fild1. Its name starts with an uppercase F
            ' in the property, the field, the Storage string and the notice.
            If (String.Equals(Me._Fild2, value) = False) Then
                Me.SendPropertyChanging()
                Me._Fild2 = value
                Me.SendPropertyChanged("Fild2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fild3", DbType:="NVarChar(4000)")> _
    Public Property Fild3() As String
        Get
            Return Me._Fild3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Fild3, value) = False) Then
                Me.SendPropertyChanging()
                Me._Fild3 = value
                Me.SendPropertyChanged("Fild3")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain nullable Int column, unlike the text columns above.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fild4", DbType:="Int")> _
    Public Property Fild4() As System.Nullable(Of Integer)
        Get
            ' The getter returns a Nullable. Reading Value on a Nothing result throws
            ' InvalidOperationException, so callers use HasValue, or GetValueOrDefault, which
            ' yields 0.
            Return Me._Fild4
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable equality: Nothing equals Nothing, and Nothing differs from 0. Replacing
            ' Nothing with 0 therefore counts as a change and is saved, and so does the reverse.
            ' The Int column allows NULL, so assigning Nothing stores NULL.
            If (Me._Fild4.Equals(value) = False) Then
                ' Example: the field holds 3 and 3 is assigned, so Equals is True and nothing
                ' fires. When the field holds 3 and Nothing is assigned, Equals is False, both
                ' notices fire and NULL is written at the next submit.
                Me.SendPropertyChanging()
                Me._Fild4 = value
                Me.SendPropertyChanged("Fild4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fild5", DbType:="Int")> _
    Public Property Fild5() As System.Nullable(Of Integer)
        Get
            Return Me._Fild5
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable(Of Integer).Equals takes an Object, so value is boxed first. A boxed
            ' Nothing becomes a null reference, and a field without a value compares equal to it,
            ' so assigning Nothing over Nothing raises no notice.
            If (Me._Fild5.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fild5 = value
                Me.SendPropertyChanged("Fild5")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fild6", DbType:="Int")> _
    Public Property Fild6() As System.Nullable(Of Integer)
        Get
            Return Me._Fild6
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' This is the same test as for Fild4 and Fild5. Example: on a fresh instance Fild6 is
            ' Nothing, so assigning 0 raises both notices, and the next insert writes 0 instead of
            ' NULL.
            If (Me._Fild6.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fild6 = value
                Me.SendPropertyChanged("Fild6")
            End If
        End Set
    End Property
#End Region

#Region "INotifyPropertyChanging and Changed Events"

    ''' <summary>
    ''' Raised before any column value changes. It always carries the shared argument with an empty
    ''' property name.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a column value changes and carries that property's name.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every PropertyChanging notice shares this one argument object, and its property name is
    ''' empty. A listener therefore cannot tell which member is about to change. It only learns that
    ''' the object is about to differ from what was loaded. Being Shared, the object is created once
    ''' and serves all instances and all setters.
    ''' </summary>
    Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Every setter calls this before writing its field. An override that throws therefore leaves
    ''' the field unchanged. An override that skips the event stops change tracking for this object.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' With no subscriber, as for an object no DataContext is tracking, nothing is raised and
        ' the setter just stores the value.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            ' Handlers run synchronously, with this entity as the sender, before the setter writes
            ' its field. When this returns, a tracking DataContext has already recorded the values
            ' it needs for the coming change.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called only after the field is written, and only when the value actually differed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' PropertyChangedEvent is the delegate field VB generates for the event. Testing it for
        ' Nothing means no argument object is created when nobody is listening.
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            ' A new argument object is created on each call because each one carries a different
            ' name. The name must match the property name exactly, including its spelling, for
            ' data bindings to find it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class
