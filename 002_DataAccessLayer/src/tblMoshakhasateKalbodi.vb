' Maps one row of the dbo.tblMoshakhasateKalbodi table to an object for LINQ to SQL, keyed by the
' integer ParvandeID column. Besides the key, the columns repeat in five numbered groups. Each
' group has a nullable integer KarbariFaza ID followed by string pairs whose Vahed column is
' NVarChar(50) and whose Masahat column is NVarChar(53), and six karbarinew strings of
' NVarChar(100) follow the groups. Every setter takes the same path: compare the incoming value
' with its private field, and only when they differ call SendPropertyChanging, store the value,
' then call SendPropertyChanged with the property's name. Those two notifications let a
' DataContext or a bound control see edits, while rows read from the database are written into the
' private fields named by each Storage setting.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblMoshakhasateKalbodi")> _
Partial Public Class tblMoshakhasateKalbodi
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Allocated once for the whole type and handed to every PropertyChanging raise, so an edit
    ''' costs no allocation for the pre-change event. Its property name is String.Empty, so a
    ''' PropertyChanging listener learns only that this object is about to change, not which member;
    ''' the exact name arrives afterwards with PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing store for the primary key. A newly constructed object holds 0 here until ParvandeID
    ''' is assigned. LINQ to SQL writes loaded key values straight into this field through the
    ''' Storage setting rather than through the property setter.
    ''' </summary>
    Private _ParvandeID As Integer
    
    ''' <summary>
    ''' Nullable so that a SQL NULL in the Int column can round-trip. Nothing here is read and
    ''' written back as NULL, while any integer, including 0, is a real value. The same holds for
    ''' the KarbariFaza ID fields of groups two to five.
    ''' </summary>
    Private _KarbariFaza1ID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' String fields start as Nothing on a new object, and LINQ to SQL writes Nothing as NULL. An
    ''' empty string is a distinct value and is stored as an empty NVarChar, not as NULL.
    ''' </summary>
    Private _ZirzaminVahed1 As String
    
    ''' <summary>
    ''' Masahat fields hold text, not numbers, so any arithmetic on these values has to parse them
    ''' first. Nothing in this class checks that the text is numeric or that it fits the
    ''' 53-character column.
    ''' </summary>
    Private _ZirzaminMasahat1 As String
    
    Private _HamkafVahed1 As String
    
    Private _HamkafMasahat1 As String
    
    Private _NimTabageVahed1 As String
    
    ''' <summary>
    ''' Unlike the other first-group fields, this one has no trailing 1. The Storage setting on the
    ''' NimTabageMasahat property names it exactly, so renaming the field without updating that
    ''' attribute breaks the mapping for its column.
    ''' </summary>
    Private _NimTabageMasahat As String
    
    Private _Tabage1Vahed1 As String
    
    Private _Tabage1Masahat1 As String
    
    Private _Tabage2Vahed1 As String
    
    Private _Tabage2Masahat1 As String
    
    Private _Tabage3Vahed1 As String
    
    Private _Tabage3Masahat1 As String
    
    Private _Tabage4Vahed1 As String
    
    Private _Tabage4Masahat1 As String
    
    Private _SayerVahed1 As String
    
    Private _SayerMasahat1 As String
    
    ''' <summary>
    ''' The second group starts here and mirrors the first field for field, with every name ending
    ''' in 2. The Column attributes, not the order of these declarations, decide which database
    ''' column each field feeds.
    ''' </summary>
    Private _KarbariFaza2ID As System.Nullable(Of Integer)
    
    Private _ZirzaminVahed2 As String
    
    Private _ZirzaminMasahat2 As String
    
    Private _HamkafVahed2 As String
    
    Private _HamkafMasahat2 As String
    
    Private _NimTabageVahed2 As String
    
    Private _NimTabageMasahat2 As String
    
    Private _Tabage1Vahed2 As String
    
    Private _Tabage1Masahat2 As String
    
    Private _Tabage2Vahed2 As String
    
    Private _Tabage2Masahat2 As String
    
    Private _Tabage3Vahed2 As String
    
    Private _Tabage3Masahat2 As String
    
    Private _Tabage4Vahed2 As String
    
    Private _Tabage4Masahat2 As String
    
    Private _SayerVahed2 As String
    
    Private _SayerMasahat2 As String
    
    ''' <summary>
    ''' Third group. Like every group, it opens with a nullable KarbariFaza ID followed by eight
    ''' Vahed and Masahat string pairs: Zirzamin, Hamkaf, NimTabage, Tabage1 to Tabage4, and Sayer.
    ''' </summary>
    Private _KarbariFaza3ID As System.Nullable(Of Integer)
    
    Private _ZirzaminVahed3 As String
    
    Private _ZirzaminMasahat3 As String
    
    Private _HamkafVahed3 As String
    
    Private _HamkafMasahat3 As String
    
    Private _NimTabageVahed3 As String
    
    Private _NimTabageMasahat3 As String
    
    Private _Tabage1Vahed3 As String
    
    Private _Tabage1Masahat3 As String
    
    Private _Tabage2Vahed3 As String
    
    Private _Tabage2Masahat3 As String
    
    Private _Tabage3Vahed3 As String
    
    Private _Tabage3Masahat3 As String
    
    Private _Tabage4Vahed3 As String
    
    Private _Tabage4Masahat3 As String
    
    Private _SayerVahed3 As String
    
    Private _SayerMasahat3 As String
    
    ''' <summary>
    ''' Fourth group. Adding or removing a column in any group means touching three places per
    ''' column: the field, the property whose Column attribute names that field as Storage, and the
    ''' string literal passed to SendPropertyChanged.
    ''' </summary>
    Private _KarbariFaza4ID As System.Nullable(Of Integer)
    
    Private _ZirzaminVahed4 As String
    
    Private _ZirzaminMasahat4 As String
    
    Private _HamkafVahed4 As String
    
    Private _HamkafMasahat4 As String
    
    Private _NimTabageVahed4 As String
    
    Private _NimTabageMasahat4 As String
    
    Private _Tabage1Vahed4 As String
    
    Private _Tabage1Masahat4 As String
    
    Private _Tabage2Vahed4 As String
    
    Private _Tabage2Masahat4 As String
    
    Private _Tabage3Vahed4 As String
    
    Private _Tabage3Masahat4 As String
    
    Private _Tabage4Vahed4 As String
    
    Private _Tabage4Masahat4 As String
    
    Private _SayerVahed4 As String
    
    Private _SayerMasahat4 As String
    
    ''' <summary>
    ''' Fifth group. Each group has 17 fields (one ID plus eight pairs), so the groups take 85 of
    ''' the 92 fields; the rest are the key and the six karbarinew strings.
    ''' </summary>
    Private _KarbariFaza5ID As System.Nullable(Of Integer)
    
    Private _ZirzaminVahed5 As String
    
    Private _ZirzaminMasahat5 As String
    
    Private _HamkafVahed5 As String
    
    Private _HamkafMasahat5 As String
    
    Private _NimTabageVahed5 As String
    
    Private _NimTabageMasahat5 As String
    
    Private _Tabage1Vahed5 As String
    
    Private _Tabage1Masahat5 As String
    
    Private _Tabage2Vahed5 As String
    
    Private _Tabage2Masahat5 As String
    
    Private _Tabage3Vahed5 As String
    
    Private _Tabage3Masahat5 As String
    
    Private _Tabage4Vahed5 As String
    
    Private _Tabage4Masahat5 As String
    
    Private _SayerVahed5 As String
    
    Private _SayerMasahat5 As String
    
    ''' <summary>
    ''' The karbarinew fields map to NVarChar(100) columns, twice the width of the Vahed columns.
    ''' Like the other strings, they start as Nothing and are stored as NULL until set.
    ''' </summary>
    Private _karbarinew1 As String
    
    Private _karbarinew2 As String
    
    Private _karbarinew3 As String
    
    Private _karbarinew4 As String
    
    Private _karbarinew5 As String
    
    Private _karbarinew6 As String
    
    ''' <summary>
    ''' Only runs the base Object constructor, so every field keeps its type default: ParvandeID 0,
    ''' the five KarbariFaza IDs Nothing, and all strings Nothing. LINQ to SQL needs a parameterless
    ''' constructor to create the object before filling fields from a row.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' IsPrimaryKey marks ParvandeID as the row identity. A DataContext uses it to keep one object
    ''' per key in its identity cache and to find the row in the WHERE clause of generated UPDATE
    ''' and DELETE statements. Int NOT NULL matches the non-nullable Integer type, so the key is
    ''' never NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ParvandeID() As Integer
        Get
            ' Reads simply return the field; a read raises no notification and does no database
            ' access.
            Return Me._ParvandeID
        End Get
        Set
            ' Two Integers compare by value, and the surrounding comparison with false makes the
            ' test the same as a not-equal check. Assigning the current value again, for example
            ' 42 over 42, therefore raises no events and leaves the object unmodified in change
            ' tracking.
            If ((Me._ParvandeID = value)  _
                        = false) Then
                ' PropertyChanging fires while the field still holds the old value. A DataContext
                ' tracking this object listens for it to copy the original state, which it later
                ' compares with the new values to build the UPDATE. If the value were stored first
                ' and the notification sent afterwards, the old and new values would look
                ' identical and the edit could go unrecorded.
                Me.SendPropertyChanging
                Me._ParvandeID = value
                ' The name passed here is a literal that must match the property name exactly.
                ' Data binding looks properties up by this string, so a mismatch stops a bound
                ' control from refreshing after this edit.
                Me.SendPropertyChanged("ParvandeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DbType Int without NOT NULL permits NULL in the column, which is why this property is
    ''' Nullable(Of Integer) rather than Integer.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KarbariFaza1ID", DbType:="Int")>  _
    Public Property KarbariFaza1ID() As System.Nullable(Of Integer)
        Get
            Return Me._KarbariFaza1ID
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and treats Nothing compared with
            ' a value as different. Traced: field Nothing and value Nothing gives True, so no
            ' events fire. Field Nothing and value 3 gives False, so both events fire. Field 3 and
            ' value 3 gives True, so nothing happens.
            If (Me._KarbariFaza1ID.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' Nullable(Of Integer) is a value type, so the assignment copies the value and the
                ' caller keeps no link to this object's state.
                Me._KarbariFaza1ID = value
                Me.SendPropertyChanged("KarbariFaza1ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Vahed columns are NVarChar(50), but the setter accepts any length. The 50-character limit is
    ''' enforced only on the database side, not by this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminVahed1", DbType:="NVarChar(50)")>  _
    Public Property ZirzaminVahed1() As String
        Get
            Return Me._ZirzaminVahed1
        End Get
        Set
            ' The shared String.Equals compares ordinally and case-sensitively, and it accepts
            ' Nothing on either side without throwing. So m2 against M2 counts as a change and
            ' raises both events. Nothing against an empty string also counts as a change, because
            ' the two are not equal here.
            If (String.Equals(Me._ZirzaminVahed1, value) = false) Then
                ' There is no exception handling around these three steps. If a PropertyChanging
                ' handler throws, the field keeps its old value and PropertyChanged is never
                ' raised.
                Me.SendPropertyChanging
                Me._ZirzaminVahed1 = value
                Me.SendPropertyChanged("ZirzaminVahed1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Masahat columns are NVarChar(53), three characters wider than the paired Vahed column.
    ''' Because the type is text, a value such as a decimal area is stored exactly as typed,
    ''' including any separators.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminMasahat1", DbType:="NVarChar(53)")>  _
    Public Property ZirzaminMasahat1() As String
        Get
            Return Me._ZirzaminMasahat1
        End Get
        Set
            ' The comparison is exact, so leading or trailing spaces make a value differ. For
            ' example, 120 and 120 followed by a space count as a change and are stored as typed.
            If (String.Equals(Me._ZirzaminMasahat1, value) = false) Then
                Me.SendPropertyChanging
                Me._ZirzaminMasahat1 = value
                Me.SendPropertyChanged("ZirzaminMasahat1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Because LINQ to SQL fills _HamkafVahed1 directly through Storage, loading a row never raises
    ''' PropertyChanging or PropertyChanged for this column. Only assignments through this property
    ''' do.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafVahed1", DbType:="NVarChar(50)")>  _
    Public Property HamkafVahed1() As String
        Get
            Return Me._HamkafVahed1
        End Get
        Set
            If (String.Equals(Me._HamkafVahed1, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafVahed1 = value
                Me.SendPropertyChanged("HamkafVahed1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafMasahat1", DbType:="NVarChar(53)")>  _
    Public Property HamkafMasahat1() As String
        Get
            Return Me._HamkafMasahat1
        End Get
        Set
            If (String.Equals(Me._HamkafMasahat1, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafMasahat1 = value
                Me.SendPropertyChanged("HamkafMasahat1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' In group one, the NimTabage Vahed property carries the digit 1 but its Masahat partner does
    ''' not. Code that builds member names from group numbers, for example by reflection, has to
    ''' handle this pair separately.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageVahed1", DbType:="NVarChar(50)")>  _
    Public Property NimTabageVahed1() As String
        Get
            Return Me._NimTabageVahed1
        End Get
        Set
            If (String.Equals(Me._NimTabageVahed1, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageVahed1 = value
                Me.SendPropertyChanged("NimTabageVahed1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute sets no Name, so the database column name is taken from the property name,
    ''' NimTabageMasahat. Renaming this property would also change which column it maps to, for this
    ''' and for every other property in the class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageMasahat", DbType:="NVarChar(53)")>  _
    Public Property NimTabageMasahat() As String
        Get
            Return Me._NimTabageMasahat
        End Get
        Set
            If (String.Equals(Me._NimTabageMasahat, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageMasahat = value
                Me.SendPropertyChanged("NimTabageMasahat")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Tabage1 to Tabage4 pairs have the same shape: each Vahed property is NVarChar(50) and
    ''' each Masahat property is NVarChar(53). None of these properties depends on another, so any
    ''' subset can be Nothing while the rest hold values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Vahed1", DbType:="NVarChar(50)")>  _
    Public Property Tabage1Vahed1() As String
        Get
            Return Me._Tabage1Vahed1
        End Get
        Set
            If (String.Equals(Me._Tabage1Vahed1, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Vahed1 = value
                Me.SendPropertyChanged("Tabage1Vahed1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Masahat1", DbType:="NVarChar(53)")>  _
    Public Property Tabage1Masahat1() As String
        Get
            Return Me._Tabage1Masahat1
        End Get
        Set
            If (String.Equals(Me._Tabage1Masahat1, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Masahat1 = value
                Me.SendPropertyChanged("Tabage1Masahat1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Vahed1", DbType:="NVarChar(50)")>  _
    Public Property Tabage2Vahed1() As String
        Get
            Return Me._Tabage2Vahed1
        End Get
        Set
            If (String.Equals(Me._Tabage2Vahed1, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Vahed1 = value
                Me.SendPropertyChanged("Tabage2Vahed1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Masahat1", DbType:="NVarChar(53)")>  _
    Public Property Tabage2Masahat1() As String
        Get
            Return Me._Tabage2Masahat1
        End Get
        Set
            If (String.Equals(Me._Tabage2Masahat1, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Masahat1 = value
                Me.SendPropertyChanged("Tabage2Masahat1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Vahed1", DbType:="NVarChar(50)")>  _
    Public Property Tabage3Vahed1() As String
        Get
            Return Me._Tabage3Vahed1
        End Get
        Set
            If (String.Equals(Me._Tabage3Vahed1, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Vahed1 = value
                Me.SendPropertyChanged("Tabage3Vahed1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Masahat1", DbType:="NVarChar(53)")>  _
    Public Property Tabage3Masahat1() As String
        Get
            Return Me._Tabage3Masahat1
        End Get
        Set
            If (String.Equals(Me._Tabage3Masahat1, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Masahat1 = value
                Me.SendPropertyChanged("Tabage3Masahat1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Vahed1", DbType:="NVarChar(50)")>  _
    Public Property Tabage4Vahed1() As String
        Get
            Return Me._Tabage4Vahed1
        End Get
        Set
            If (String.Equals(Me._Tabage4Vahed1, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Vahed1 = value
                Me.SendPropertyChanged("Tabage4Vahed1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Masahat1", DbType:="NVarChar(53)")>  _
    Public Property Tabage4Masahat1() As String
        Get
            Return Me._Tabage4Masahat1
        End Get
        Set
            If (String.Equals(Me._Tabage4Masahat1, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Masahat1 = value
                Me.SendPropertyChanged("Tabage4Masahat1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Sayer pair closes group one. No property in this class reads, totals or cross-checks a
    ''' group's area strings, so any summing of them happens outside this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerVahed1", DbType:="NVarChar(50)")>  _
    Public Property SayerVahed1() As String
        Get
            Return Me._SayerVahed1
        End Get
        Set
            If (String.Equals(Me._SayerVahed1, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerVahed1 = value
                Me.SendPropertyChanged("SayerVahed1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerMasahat1", DbType:="NVarChar(53)")>  _
    Public Property SayerMasahat1() As String
        Get
            Return Me._SayerMasahat1
        End Get
        Set
            If (String.Equals(Me._SayerMasahat1, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerMasahat1 = value
                Me.SendPropertyChanged("SayerMasahat1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Opens group two. Setting KarbariFaza2ID does not clear or validate the group-two area
    ''' strings, and setting it back to Nothing leaves them as they were.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KarbariFaza2ID", DbType:="Int")>  _
    Public Property KarbariFaza2ID() As System.Nullable(Of Integer)
        Get
            Return Me._KarbariFaza2ID
        End Get
        Set
            ' Example: changing KarbariFaza2ID from 7 to Nothing makes Equals return False.
            ' PropertyChanging fires with the shared empty-name arguments, the field becomes
            ' Nothing, and PropertyChanged fires with KarbariFaza2ID. When changes are submitted,
            ' the column is written as NULL.
            If (Me._KarbariFaza2ID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KarbariFaza2ID = value
                Me.SendPropertyChanged("KarbariFaza2ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Group-two properties use the same Storage and DbType pattern as group one. The only
    ''' difference is the trailing 2 in the member, field and notification names.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminVahed2", DbType:="NVarChar(50)")>  _
    Public Property ZirzaminVahed2() As String
        Get
            Return Me._ZirzaminVahed2
        End Get
        Set
            If (String.Equals(Me._ZirzaminVahed2, value) = false) Then
                Me.SendPropertyChanging
                Me._ZirzaminVahed2 = value
                Me.SendPropertyChanged("ZirzaminVahed2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminMasahat2", DbType:="NVarChar(53)")>  _
    Public Property ZirzaminMasahat2() As String
        Get
            Return Me._ZirzaminMasahat2
        End Get
        Set
            If (String.Equals(Me._ZirzaminMasahat2, value) = false) Then
                Me.SendPropertyChanging
                Me._ZirzaminMasahat2 = value
                Me.SendPropertyChanged("ZirzaminMasahat2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafVahed2", DbType:="NVarChar(50)")>  _
    Public Property HamkafVahed2() As String
        Get
            Return Me._HamkafVahed2
        End Get
        Set
            If (String.Equals(Me._HamkafVahed2, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafVahed2 = value
                Me.SendPropertyChanged("HamkafVahed2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafMasahat2", DbType:="NVarChar(53)")>  _
    Public Property HamkafMasahat2() As String
        Get
            Return Me._HamkafMasahat2
        End Get
        Set
            If (String.Equals(Me._HamkafMasahat2, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafMasahat2 = value
                Me.SendPropertyChanged("HamkafMasahat2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageVahed2", DbType:="NVarChar(50)")>  _
    Public Property NimTabageVahed2() As String
        Get
            Return Me._NimTabageVahed2
        End Get
        Set
            If (String.Equals(Me._NimTabageVahed2, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageVahed2 = value
                Me.SendPropertyChanged("NimTabageVahed2")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' From group two onward, the NimTabage Masahat member carries its group digit, so every
    ''' group-specific name in groups two to five ends in its group number.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageMasahat2", DbType:="NVarChar(53)")>  _
    Public Property NimTabageMasahat2() As String
        Get
            Return Me._NimTabageMasahat2
        End Get
        Set
            If (String.Equals(Me._NimTabageMasahat2, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageMasahat2 = value
                Me.SendPropertyChanged("NimTabageMasahat2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Vahed2", DbType:="NVarChar(50)")>  _
    Public Property Tabage1Vahed2() As String
        Get
            Return Me._Tabage1Vahed2
        End Get
        Set
            If (String.Equals(Me._Tabage1Vahed2, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Vahed2 = value
                Me.SendPropertyChanged("Tabage1Vahed2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Masahat2", DbType:="NVarChar(53)")>  _
    Public Property Tabage1Masahat2() As String
        Get
            Return Me._Tabage1Masahat2
        End Get
        Set
            If (String.Equals(Me._Tabage1Masahat2, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Masahat2 = value
                Me.SendPropertyChanged("Tabage1Masahat2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Vahed2", DbType:="NVarChar(50)")>  _
    Public Property Tabage2Vahed2() As String
        Get
            Return Me._Tabage2Vahed2
        End Get
        Set
            If (String.Equals(Me._Tabage2Vahed2, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Vahed2 = value
                Me.SendPropertyChanged("Tabage2Vahed2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Masahat2", DbType:="NVarChar(53)")>  _
    Public Property Tabage2Masahat2() As String
        Get
            Return Me._Tabage2Masahat2
        End Get
        Set
            If (String.Equals(Me._Tabage2Masahat2, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Masahat2 = value
                Me.SendPropertyChanged("Tabage2Masahat2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Vahed2", DbType:="NVarChar(50)")>  _
    Public Property Tabage3Vahed2() As String
        Get
            Return Me._Tabage3Vahed2
        End Get
        Set
            If (String.Equals(Me._Tabage3Vahed2, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Vahed2 = value
                Me.SendPropertyChanged("Tabage3Vahed2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Masahat2", DbType:="NVarChar(53)")>  _
    Public Property Tabage3Masahat2() As String
        Get
            Return Me._Tabage3Masahat2
        End Get
        Set
            If (String.Equals(Me._Tabage3Masahat2, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Masahat2 = value
                Me.SendPropertyChanged("Tabage3Masahat2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Vahed2", DbType:="NVarChar(50)")>  _
    Public Property Tabage4Vahed2() As String
        Get
            Return Me._Tabage4Vahed2
        End Get
        Set
            If (String.Equals(Me._Tabage4Vahed2, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Vahed2 = value
                Me.SendPropertyChanged("Tabage4Vahed2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Masahat2", DbType:="NVarChar(53)")>  _
    Public Property Tabage4Masahat2() As String
        Get
            Return Me._Tabage4Masahat2
        End Get
        Set
            If (String.Equals(Me._Tabage4Masahat2, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Masahat2 = value
                Me.SendPropertyChanged("Tabage4Masahat2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerVahed2", DbType:="NVarChar(50)")>  _
    Public Property SayerVahed2() As String
        Get
            Return Me._SayerVahed2
        End Get
        Set
            If (String.Equals(Me._SayerVahed2, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerVahed2 = value
                Me.SendPropertyChanged("SayerVahed2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerMasahat2", DbType:="NVarChar(53)")>  _
    Public Property SayerMasahat2() As String
        Get
            Return Me._SayerMasahat2
        End Get
        Set
            If (String.Equals(Me._SayerMasahat2, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerMasahat2 = value
                Me.SendPropertyChanged("SayerMasahat2")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Group three. KarbariFaza3ID does not depend on the other groups' IDs, so the same value may
    ''' appear in several groups and nothing here prevents it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KarbariFaza3ID", DbType:="Int")>  _
    Public Property KarbariFaza3ID() As System.Nullable(Of Integer)
        Get
            Return Me._KarbariFaza3ID
        End Get
        Set
            If (Me._KarbariFaza3ID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KarbariFaza3ID = value
                Me.SendPropertyChanged("KarbariFaza3ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminVahed3", DbType:="NVarChar(50)")>  _
    Public Property ZirzaminVahed3() As String
        Get
            Return Me._ZirzaminVahed3
        End Get
        Set
            If (String.Equals(Me._ZirzaminVahed3, value) = false) Then
                Me.SendPropertyChanging
                Me._ZirzaminVahed3 = value
                Me.SendPropertyChanged("ZirzaminVahed3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminMasahat3", DbType:="NVarChar(53)")>  _
    Public Property ZirzaminMasahat3() As String
        Get
            Return Me._ZirzaminMasahat3
        End Get
        Set
            If (String.Equals(Me._ZirzaminMasahat3, value) = false) Then
                Me.SendPropertyChanging
                Me._ZirzaminMasahat3 = value
                Me.SendPropertyChanged("ZirzaminMasahat3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafVahed3", DbType:="NVarChar(50)")>  _
    Public Property HamkafVahed3() As String
        Get
            Return Me._HamkafVahed3
        End Get
        Set
            If (String.Equals(Me._HamkafVahed3, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafVahed3 = value
                Me.SendPropertyChanged("HamkafVahed3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafMasahat3", DbType:="NVarChar(53)")>  _
    Public Property HamkafMasahat3() As String
        Get
            Return Me._HamkafMasahat3
        End Get
        Set
            If (String.Equals(Me._HamkafMasahat3, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafMasahat3 = value
                Me.SendPropertyChanged("HamkafMasahat3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageVahed3", DbType:="NVarChar(50)")>  _
    Public Property NimTabageVahed3() As String
        Get
            Return Me._NimTabageVahed3
        End Get
        Set
            If (String.Equals(Me._NimTabageVahed3, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageVahed3 = value
                Me.SendPropertyChanged("NimTabageVahed3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageMasahat3", DbType:="NVarChar(53)")>  _
    Public Property NimTabageMasahat3() As String
        Get
            Return Me._NimTabageMasahat3
        End Get
        Set
            If (String.Equals(Me._NimTabageMasahat3, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageMasahat3 = value
                Me.SendPropertyChanged("NimTabageMasahat3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Vahed3", DbType:="NVarChar(50)")>  _
    Public Property Tabage1Vahed3() As String
        Get
            Return Me._Tabage1Vahed3
        End Get
        Set
            If (String.Equals(Me._Tabage1Vahed3, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Vahed3 = value
                Me.SendPropertyChanged("Tabage1Vahed3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Masahat3", DbType:="NVarChar(53)")>  _
    Public Property Tabage1Masahat3() As String
        Get
            Return Me._Tabage1Masahat3
        End Get
        Set
            If (String.Equals(Me._Tabage1Masahat3, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Masahat3 = value
                Me.SendPropertyChanged("Tabage1Masahat3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Vahed3", DbType:="NVarChar(50)")>  _
    Public Property Tabage2Vahed3() As String
        Get
            Return Me._Tabage2Vahed3
        End Get
        Set
            If (String.Equals(Me._Tabage2Vahed3, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Vahed3 = value
                Me.SendPropertyChanged("Tabage2Vahed3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Masahat3", DbType:="NVarChar(53)")>  _
    Public Property Tabage2Masahat3() As String
        Get
            Return Me._Tabage2Masahat3
        End Get
        Set
            If (String.Equals(Me._Tabage2Masahat3, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Masahat3 = value
                Me.SendPropertyChanged("Tabage2Masahat3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Vahed3", DbType:="NVarChar(50)")>  _
    Public Property Tabage3Vahed3() As String
        Get
            Return Me._Tabage3Vahed3
        End Get
        Set
            If (String.Equals(Me._Tabage3Vahed3, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Vahed3 = value
                Me.SendPropertyChanged("Tabage3Vahed3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Masahat3", DbType:="NVarChar(53)")>  _
    Public Property Tabage3Masahat3() As String
        Get
            Return Me._Tabage3Masahat3
        End Get
        Set
            If (String.Equals(Me._Tabage3Masahat3, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Masahat3 = value
                Me.SendPropertyChanged("Tabage3Masahat3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Vahed3", DbType:="NVarChar(50)")>  _
    Public Property Tabage4Vahed3() As String
        Get
            Return Me._Tabage4Vahed3
        End Get
        Set
            If (String.Equals(Me._Tabage4Vahed3, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Vahed3 = value
                Me.SendPropertyChanged("Tabage4Vahed3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Masahat3", DbType:="NVarChar(53)")>  _
    Public Property Tabage4Masahat3() As String
        Get
            Return Me._Tabage4Masahat3
        End Get
        Set
            If (String.Equals(Me._Tabage4Masahat3, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Masahat3 = value
                Me.SendPropertyChanged("Tabage4Masahat3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerVahed3", DbType:="NVarChar(50)")>  _
    Public Property SayerVahed3() As String
        Get
            Return Me._SayerVahed3
        End Get
        Set
            If (String.Equals(Me._SayerVahed3, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerVahed3 = value
                Me.SendPropertyChanged("SayerVahed3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerMasahat3", DbType:="NVarChar(53)")>  _
    Public Property SayerMasahat3() As String
        Get
            Return Me._SayerMasahat3
        End Get
        Set
            If (String.Equals(Me._SayerMasahat3, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerMasahat3 = value
                Me.SendPropertyChanged("SayerMasahat3")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Group four. As with the other groups, its setters raise notifications only on an actual
    ''' change, so re-saving an unedited form leaves these columns out of any generated UPDATE.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KarbariFaza4ID", DbType:="Int")>  _
    Public Property KarbariFaza4ID() As System.Nullable(Of Integer)
        Get
            Return Me._KarbariFaza4ID
        End Get
        Set
            If (Me._KarbariFaza4ID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KarbariFaza4ID = value
                Me.SendPropertyChanged("KarbariFaza4ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminVahed4", DbType:="NVarChar(50)")>  _
    Public Property ZirzaminVahed4() As String
        Get
            Return Me._ZirzaminVahed4
        End Get
        Set
            If (String.Equals(Me._ZirzaminVahed4, value) = false) Then
                Me.SendPropertyChanging
                Me._ZirzaminVahed4 = value
                Me.SendPropertyChanged("ZirzaminVahed4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminMasahat4", DbType:="NVarChar(53)")>  _
    Public Property ZirzaminMasahat4() As String
        Get
            Return Me._ZirzaminMasahat4
        End Get
        Set
            If (String.Equals(Me._ZirzaminMasahat4, value) = false) Then
                Me.SendPropertyChanging
                Me._ZirzaminMasahat4 = value
                Me.SendPropertyChanged("ZirzaminMasahat4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafVahed4", DbType:="NVarChar(50)")>  _
    Public Property HamkafVahed4() As String
        Get
            Return Me._HamkafVahed4
        End Get
        Set
            If (String.Equals(Me._HamkafVahed4, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafVahed4 = value
                Me.SendPropertyChanged("HamkafVahed4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafMasahat4", DbType:="NVarChar(53)")>  _
    Public Property HamkafMasahat4() As String
        Get
            Return Me._HamkafMasahat4
        End Get
        Set
            If (String.Equals(Me._HamkafMasahat4, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafMasahat4 = value
                Me.SendPropertyChanged("HamkafMasahat4")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No member is marked IsVersion and no UpdateCheck is set, so LINQ to SQL's default applies:
    ''' on update, original column values are compared in the WHERE clause. If the row was changed
    ''' elsewhere after it was read, SubmitChanges reports a conflict instead of overwriting it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageVahed4", DbType:="NVarChar(50)")>  _
    Public Property NimTabageVahed4() As String
        Get
            Return Me._NimTabageVahed4
        End Get
        Set
            If (String.Equals(Me._NimTabageVahed4, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageVahed4 = value
                Me.SendPropertyChanged("NimTabageVahed4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageMasahat4", DbType:="NVarChar(53)")>  _
    Public Property NimTabageMasahat4() As String
        Get
            Return Me._NimTabageMasahat4
        End Get
        Set
            If (String.Equals(Me._NimTabageMasahat4, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageMasahat4 = value
                Me.SendPropertyChanged("NimTabageMasahat4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Vahed4", DbType:="NVarChar(50)")>  _
    Public Property Tabage1Vahed4() As String
        Get
            Return Me._Tabage1Vahed4
        End Get
        Set
            If (String.Equals(Me._Tabage1Vahed4, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Vahed4 = value
                Me.SendPropertyChanged("Tabage1Vahed4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Masahat4", DbType:="NVarChar(53)")>  _
    Public Property Tabage1Masahat4() As String
        Get
            Return Me._Tabage1Masahat4
        End Get
        Set
            If (String.Equals(Me._Tabage1Masahat4, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Masahat4 = value
                Me.SendPropertyChanged("Tabage1Masahat4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Vahed4", DbType:="NVarChar(50)")>  _
    Public Property Tabage2Vahed4() As String
        Get
            Return Me._Tabage2Vahed4
        End Get
        Set
            If (String.Equals(Me._Tabage2Vahed4, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Vahed4 = value
                Me.SendPropertyChanged("Tabage2Vahed4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Masahat4", DbType:="NVarChar(53)")>  _
    Public Property Tabage2Masahat4() As String
        Get
            Return Me._Tabage2Masahat4
        End Get
        Set
            If (String.Equals(Me._Tabage2Masahat4, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Masahat4 = value
                Me.SendPropertyChanged("Tabage2Masahat4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Vahed4", DbType:="NVarChar(50)")>  _
    Public Property Tabage3Vahed4() As String
        Get
            Return Me._Tabage3Vahed4
        End Get
        Set
            If (String.Equals(Me._Tabage3Vahed4, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Vahed4 = value
                Me.SendPropertyChanged("Tabage3Vahed4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Masahat4", DbType:="NVarChar(53)")>  _
    Public Property Tabage3Masahat4() As String
        Get
            Return Me._Tabage3Masahat4
        End Get
        Set
            If (String.Equals(Me._Tabage3Masahat4, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Masahat4 = value
                Me.SendPropertyChanged("Tabage3Masahat4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Vahed4", DbType:="NVarChar(50)")>  _
    Public Property Tabage4Vahed4() As String
        Get
            Return Me._Tabage4Vahed4
        End Get
        Set
            If (String.Equals(Me._Tabage4Vahed4, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Vahed4 = value
                Me.SendPropertyChanged("Tabage4Vahed4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Masahat4", DbType:="NVarChar(53)")>  _
    Public Property Tabage4Masahat4() As String
        Get
            Return Me._Tabage4Masahat4
        End Get
        Set
            If (String.Equals(Me._Tabage4Masahat4, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Masahat4 = value
                Me.SendPropertyChanged("Tabage4Masahat4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerVahed4", DbType:="NVarChar(50)")>  _
    Public Property SayerVahed4() As String
        Get
            Return Me._SayerVahed4
        End Get
        Set
            If (String.Equals(Me._SayerVahed4, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerVahed4 = value
                Me.SendPropertyChanged("SayerVahed4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerMasahat4", DbType:="NVarChar(53)")>  _
    Public Property SayerMasahat4() As String
        Get
            Return Me._SayerMasahat4
        End Get
        Set
            If (String.Equals(Me._SayerMasahat4, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerMasahat4 = value
                Me.SendPropertyChanged("SayerMasahat4")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Group five, the last numbered group. Its layout matches the first four, so code that
    ''' addresses groups by number runs from 1 to 5.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KarbariFaza5ID", DbType:="Int")>  _
    Public Property KarbariFaza5ID() As System.Nullable(Of Integer)
        Get
            Return Me._KarbariFaza5ID
        End Get
        Set
            If (Me._KarbariFaza5ID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._KarbariFaza5ID = value
                Me.SendPropertyChanged("KarbariFaza5ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminVahed5", DbType:="NVarChar(50)")>  _
    Public Property ZirzaminVahed5() As String
        Get
            Return Me._ZirzaminVahed5
        End Get
        Set
            If (String.Equals(Me._ZirzaminVahed5, value) = false) Then
                Me.SendPropertyChanging
                Me._ZirzaminVahed5 = value
                Me.SendPropertyChanged("ZirzaminVahed5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZirzaminMasahat5", DbType:="NVarChar(53)")>  _
    Public Property ZirzaminMasahat5() As String
        Get
            Return Me._ZirzaminMasahat5
        End Get
        Set
            If (String.Equals(Me._ZirzaminMasahat5, value) = false) Then
                Me.SendPropertyChanging
                Me._ZirzaminMasahat5 = value
                Me.SendPropertyChanged("ZirzaminMasahat5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafVahed5", DbType:="NVarChar(50)")>  _
    Public Property HamkafVahed5() As String
        Get
            Return Me._HamkafVahed5
        End Get
        Set
            If (String.Equals(Me._HamkafVahed5, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafVahed5 = value
                Me.SendPropertyChanged("HamkafVahed5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HamkafMasahat5", DbType:="NVarChar(53)")>  _
    Public Property HamkafMasahat5() As String
        Get
            Return Me._HamkafMasahat5
        End Get
        Set
            If (String.Equals(Me._HamkafMasahat5, value) = false) Then
                Me.SendPropertyChanging
                Me._HamkafMasahat5 = value
                Me.SendPropertyChanged("HamkafMasahat5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageVahed5", DbType:="NVarChar(50)")>  _
    Public Property NimTabageVahed5() As String
        Get
            Return Me._NimTabageVahed5
        End Get
        Set
            If (String.Equals(Me._NimTabageVahed5, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageVahed5 = value
                Me.SendPropertyChanged("NimTabageVahed5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NimTabageMasahat5", DbType:="NVarChar(53)")>  _
    Public Property NimTabageMasahat5() As String
        Get
            Return Me._NimTabageMasahat5
        End Get
        Set
            If (String.Equals(Me._NimTabageMasahat5, value) = false) Then
                Me.SendPropertyChanging
                Me._NimTabageMasahat5 = value
                Me.SendPropertyChanged("NimTabageMasahat5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Vahed5", DbType:="NVarChar(50)")>  _
    Public Property Tabage1Vahed5() As String
        Get
            Return Me._Tabage1Vahed5
        End Get
        Set
            If (String.Equals(Me._Tabage1Vahed5, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Vahed5 = value
                Me.SendPropertyChanged("Tabage1Vahed5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage1Masahat5", DbType:="NVarChar(53)")>  _
    Public Property Tabage1Masahat5() As String
        Get
            Return Me._Tabage1Masahat5
        End Get
        Set
            If (String.Equals(Me._Tabage1Masahat5, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage1Masahat5 = value
                Me.SendPropertyChanged("Tabage1Masahat5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Vahed5", DbType:="NVarChar(50)")>  _
    Public Property Tabage2Vahed5() As String
        Get
            Return Me._Tabage2Vahed5
        End Get
        Set
            If (String.Equals(Me._Tabage2Vahed5, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Vahed5 = value
                Me.SendPropertyChanged("Tabage2Vahed5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage2Masahat5", DbType:="NVarChar(53)")>  _
    Public Property Tabage2Masahat5() As String
        Get
            Return Me._Tabage2Masahat5
        End Get
        Set
            If (String.Equals(Me._Tabage2Masahat5, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage2Masahat5 = value
                Me.SendPropertyChanged("Tabage2Masahat5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Vahed5", DbType:="NVarChar(50)")>  _
    Public Property Tabage3Vahed5() As String
        Get
            Return Me._Tabage3Vahed5
        End Get
        Set
            If (String.Equals(Me._Tabage3Vahed5, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Vahed5 = value
                Me.SendPropertyChanged("Tabage3Vahed5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage3Masahat5", DbType:="NVarChar(53)")>  _
    Public Property Tabage3Masahat5() As String
        Get
            Return Me._Tabage3Masahat5
        End Get
        Set
            If (String.Equals(Me._Tabage3Masahat5, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage3Masahat5 = value
                Me.SendPropertyChanged("Tabage3Masahat5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Vahed5", DbType:="NVarChar(50)")>  _
    Public Property Tabage4Vahed5() As String
        Get
            Return Me._Tabage4Vahed5
        End Get
        Set
            If (String.Equals(Me._Tabage4Vahed5, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Vahed5 = value
                Me.SendPropertyChanged("Tabage4Vahed5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tabage4Masahat5", DbType:="NVarChar(53)")>  _
    Public Property Tabage4Masahat5() As String
        Get
            Return Me._Tabage4Masahat5
        End Get
        Set
            If (String.Equals(Me._Tabage4Masahat5, value) = false) Then
                Me.SendPropertyChanging
                Me._Tabage4Masahat5 = value
                Me.SendPropertyChanged("Tabage4Masahat5")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Sayer pair of group five is the last of the numbered-group properties; the karbarinew
    ''' block follows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerVahed5", DbType:="NVarChar(50)")>  _
    Public Property SayerVahed5() As String
        Get
            Return Me._SayerVahed5
        End Get
        Set
            If (String.Equals(Me._SayerVahed5, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerVahed5 = value
                Me.SendPropertyChanged("SayerVahed5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SayerMasahat5", DbType:="NVarChar(53)")>  _
    Public Property SayerMasahat5() As String
        Get
            Return Me._SayerMasahat5
        End Get
        Set
            If (String.Equals(Me._SayerMasahat5, value) = false) Then
                Me.SendPropertyChanging
                Me._SayerMasahat5 = value
                Me.SendPropertyChanged("SayerMasahat5")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' karbarinew1 to karbarinew6 are the only NVarChar(100) columns. They have no paired Vahed or
    ''' Masahat member, and their names start in lowercase, which is also how they appear in
    ''' bindings and in the SendPropertyChanged literal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_karbarinew1", DbType:="NVarChar(100)")>  _
    Public Property karbarinew1() As String
        Get
            Return Me._karbarinew1
        End Get
        Set
            ' As with the other strings, this case-sensitive comparison decides whether the
            ' DataContext sees the column as modified at all.
            If (String.Equals(Me._karbarinew1, value) = false) Then
                Me.SendPropertyChanging
                Me._karbarinew1 = value
                Me.SendPropertyChanged("karbarinew1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_karbarinew2", DbType:="NVarChar(100)")>  _
    Public Property karbarinew2() As String
        Get
            Return Me._karbarinew2
        End Get
        Set
            If (String.Equals(Me._karbarinew2, value) = false) Then
                Me.SendPropertyChanging
                Me._karbarinew2 = value
                Me.SendPropertyChanged("karbarinew2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_karbarinew3", DbType:="NVarChar(100)")>  _
    Public Property karbarinew3() As String
        Get
            Return Me._karbarinew3
        End Get
        Set
            If (String.Equals(Me._karbarinew3, value) = false) Then
                Me.SendPropertyChanging
                Me._karbarinew3 = value
                Me.SendPropertyChanged("karbarinew3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_karbarinew4", DbType:="NVarChar(100)")>  _
    Public Property karbarinew4() As String
        Get
            Return Me._karbarinew4
        End Get
        Set
            If (String.Equals(Me._karbarinew4, value) = false) Then
                Me.SendPropertyChanging
                Me._karbarinew4 = value
                Me.SendPropertyChanged("karbarinew4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_karbarinew5", DbType:="NVarChar(100)")>  _
    Public Property karbarinew5() As String
        Get
            Return Me._karbarinew5
        End Get
        Set
            If (String.Equals(Me._karbarinew5, value) = false) Then
                Me.SendPropertyChanging
                Me._karbarinew5 = value
                Me.SendPropertyChanged("karbarinew5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_karbarinew6", DbType:="NVarChar(100)")>  _
    Public Property karbarinew6() As String
        Get
            Return Me._karbarinew6
        End Get
        Set
            ' This last setter follows the same compare, notify, store, notify sequence as the key
            ' property. Changing what is notified therefore means changing the two helper methods
            ' below, which every setter calls.
            If (String.Equals(Me._karbarinew6, value) = false) Then
                Me.SendPropertyChanging
                Me._karbarinew6 = value
                Me.SendPropertyChanged("karbarinew6")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers receive this object as sender, and the property name is always empty, so they
    ''' cannot filter by property. They are called once per effective assignment and never for an
    ''' assignment of an equal value.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised after the field holds the new value and carries the property's name, so a handler
    ''' that reads the property sees the updated value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable, so a derived class can run code before every change. An override that does not
    ''' call this base version stops the event from reaching subscribers, including any change
    ''' tracker.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic generates for the
        ' PropertyChanging event. It is Nothing until a handler is added, and in that case nothing
        ' is raised.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            ' Passes the shared arguments instead of building new ones, so this call allocates
            ' nothing per property change.
            RaiseEvent PropertyChanging(Me, tblMoshakhasateKalbodi.emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Receives the name literal from each setter. The name is not checked against real property
    ''' names, so a wrong string is passed to subscribers unchanged.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The same Nothing test on the generated PropertyChangedEvent field, which skips creating
        ' the arguments below when no handler is attached.
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' Creates new PropertyChangedEventArgs on each call, unlike the shared changing
            ' arguments, because each one carries a specific name. For example, a change to
            ' ZirzaminVahed1 produces arguments whose PropertyName is ZirzaminVahed1.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
