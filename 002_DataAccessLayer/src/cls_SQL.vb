' Maps two database tables to LINQ to SQL entity classes that report their own changes. Each class
' keeps column values in private fields behind properties. A setter acts only when the new value
' differs: it raises PropertyChanging before writing the field and PropertyChanged with the
' property name after it, so a DataContext can snapshot original values and later find modified
' rows. The first class also holds two EntitySet collections of child rows, and its attach and
' detach handlers set or clear each child's back-reference as children are added or removed.
Imports Persia
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_SessionCourtResultType")> _
Public Class MW_SessionCourtResultType1
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' One shared instance is passed with every PropertyChanging event. Its empty property name
    ''' means the object as a whole is about to change rather than one named property, and sharing
    ''' it avoids a new allocation on each set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    Private _ID As Short
    Private _Description As String
    ''' <summary>
    ''' Holds the child rows whose MW_SessionCourtResultType column equals this ID. It is created in
    ''' the constructor, so the relationship properties never return Nothing.
    ''' </summary>
    Private _MemberCoreSessionCourts As EntitySet(Of MemberCoreSessionCourt)
    Private _MemberCoreSessionCourtHistories As EntitySet(Of MemberCoreSessionCourtHistory)
#End Region

#Region "Constructor"
    Public Sub New()
        ' EntitySet calls the first delegate on each Add and the second on each Remove. That keeps
        ' the children's parent reference in step with membership changes made from this side, so
        ' both sets must exist before anything touches the relationship properties.
        Me._MemberCoreSessionCourts = New EntitySet(Of MemberCoreSessionCourt)(AddressOf Me.attach_MemberCoreSessionCourts, AddressOf Me.detach_MemberCoreSessionCourts)
        Me._MemberCoreSessionCourtHistories = New EntitySet(Of MemberCoreSessionCourtHistory)(AddressOf Me.attach_MemberCoreSessionCourtHistories, AddressOf Me.detach_MemberCoreSessionCourtHistories)
    End Sub
#End Region

#Region "Table Columns"
    ''' <summary>
    ''' Primary key, and the value child rows match through their MW_SessionCourtResultType column.
    ''' A DataContext does not accept a change to the key of an entity it already tracks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' A plain value comparison: setting 3 over 3 raises no events and leaves the row
            ' unmodified in the change tracker.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column allows NULL, so Nothing is a valid value, and the setter itself does not check
    ''' the 250-character limit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and treats two Nothing values as equal.
            ' So Nothing over Nothing raises nothing, while an empty string over Nothing counts as
            ' a change.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
#End Region

#Region "Relationships"
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SessionCourtResultType1_MemberCoreSessionCourt", Storage:="_MemberCoreSessionCourts", ThisKey:="ID", OtherKey:="MW_SessionCourtResultType")> _
    Public Property MemberCoreSessionCourts() As EntitySet(Of MemberCoreSessionCourt)
        Get
            Return Me._MemberCoreSessionCourts
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreSessionCourt))
            ' Assign copies the items of value into the existing set instead of replacing the
            ' collection object, so the set keeps the attach and detach delegates given in the
            ' constructor.
            Me._MemberCoreSessionCourts.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SessionCourtResultType1_MemberCoreSessionCourtHistory", Storage:="_MemberCoreSessionCourtHistories", ThisKey:="ID", OtherKey:="MW_SessionCourtResultType")> _
    Public Property MemberCoreSessionCourtHistories() As EntitySet(Of MemberCoreSessionCourtHistory)
        Get
            Return Me._MemberCoreSessionCourtHistories
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreSessionCourtHistory))
            ' Same as above: the existing set keeps its delegates and only its contents change.
            Me._MemberCoreSessionCourtHistories.Assign(value)
        End Set
    End Property
#End Region

#Region "Events"
    ''' <summary>
    ''' Must run before any field is written, so a change tracker listening here still sees the
    ''' original values. The check skips raising when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Runs after the field write and carries the property name, so listeners can refresh just that
    ''' property. A new args object is built on each call because the name varies.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
#End Region

#Region "Methods"
    ''' <summary>
    ''' Runs when a row is added to MemberCoreSessionCourts. It first announces a change on this
    ''' parent, then points the child's MW_SessionCourtResultType11 at this object so both ends of
    ''' the link agree.
    ''' </summary>
    Private Sub attach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
        Me.SendPropertyChanging()
        entity.MW_SessionCourtResultType11 = Me
    End Sub

    ''' <summary>
    ''' Runs when a row is removed from the set, clearing the child's reference so it no longer
    ''' points at this parent.
    ''' </summary>
    Private Sub detach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
        Me.SendPropertyChanging()
        entity.MW_SessionCourtResultType11 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern as for court rows, applied to the history collection.
    ''' </summary>
    Private Sub attach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
        Me.SendPropertyChanging()
        entity.MW_SessionCourtResultType11 = Me
    End Sub

    ''' <summary>
    ''' Clears the history row's reference when it leaves the set.
    ''' </summary>
    Private Sub detach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
        Me.SendPropertyChanging()
        entity.MW_SessionCourtResultType11 = Nothing
    End Sub
#End Region

End Class
''' <summary>
''' Entity for dbo.tblParvandeArzyabiEjra with one required integer key and thirteen optional
''' columns. It has no associations, so unlike the class above it needs no collections or attach
''' handlers.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblParvandeArzyabiEjra")> _
Public Class tblParvandeArzyabiEjra
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Private Fields"
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ParvandeID As Integer

    Private _Saze As System.Nullable(Of Integer)

    Private _Memari As System.Nullable(Of Integer)

    Private _Mekaniki As System.Nullable(Of Integer)

    Private _Bargi As System.Nullable(Of Integer)

    Private _Masaleh As System.Nullable(Of Integer)

    Private _gatat As System.Nullable(Of Integer)

    Private _Faravarde As System.Nullable(Of Integer)

    Private _fild1 As String

    Private _fild2 As String

    Private _fild3 As String

    Private _fild4 As System.Nullable(Of Integer)

    Private _fild5 As System.Nullable(Of Integer)

    Private _fild6 As System.Nullable(Of Integer)

#End Region

#Region "Constructor"
    Public Sub New()
        ' Only the base Object constructor runs, because every field can start at its default: 0
        ' for the key and Nothing for the rest.
        MyBase.New()
    End Sub
#End Region

#Region "Table Columns"
    ''' <summary>
    ''' Int NOT NULL primary key. A new instance holds 0 until it is set, so assigning 0 then raises
    ''' no events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ParvandeID() As Integer
        Get
            Return Me._ParvandeID
        End Get
        Set
            If ((Me._ParvandeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ParvandeID = value
                Me.SendPropertyChanged("ParvandeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Saze", DbType:="Int")>  _
    Public Property Saze() As System.Nullable(Of Integer)
        Get
            Return Me._Saze
        End Get
        Set
            ' Nullable(Of Integer).Equals treats two empty values as equal and otherwise compares
            ' the numbers. Nothing over Nothing or 5 over 5 does nothing, while 5 over Nothing or
            ' Nothing over 5 raises both events; the other optional integer columns follow the
            ' same rule.
            If (Me._Saze.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Saze = value
                Me.SendPropertyChanged("Saze")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Memari", DbType:="Int")>  _
    Public Property Memari() As System.Nullable(Of Integer)
        Get
            Return Me._Memari
        End Get
        Set
            If (Me._Memari.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Memari = value
                Me.SendPropertyChanged("Memari")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mekaniki", DbType:="Int")>  _
    Public Property Mekaniki() As System.Nullable(Of Integer)
        Get
            Return Me._Mekaniki
        End Get
        Set
            If (Me._Mekaniki.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Mekaniki = value
                Me.SendPropertyChanged("Mekaniki")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Bargi", DbType:="Int")>  _
    Public Property Bargi() As System.Nullable(Of Integer)
        Get
            Return Me._Bargi
        End Get
        Set
            If (Me._Bargi.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Bargi = value
                Me.SendPropertyChanged("Bargi")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Masaleh", DbType:="Int")>  _
    Public Property Masaleh() As System.Nullable(Of Integer)
        Get
            Return Me._Masaleh
        End Get
        Set
            If (Me._Masaleh.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Masaleh = value
                Me.SendPropertyChanged("Masaleh")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_gatat", DbType:="Int")>  _
    Public Property gatat() As System.Nullable(Of Integer)
        Get
            Return Me._gatat
        End Get
        Set
            If (Me._gatat.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._gatat = value
                Me.SendPropertyChanged("gatat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Faravarde", DbType:="Int")>  _
    Public Property Faravarde() As System.Nullable(Of Integer)
        Get
            Return Me._Faravarde
        End Get
        Set
            If (Me._Faravarde.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Faravarde = value
                Me.SendPropertyChanged("Faravarde")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fild1", DbType:="NVarChar(4000)")>  _
    Public Property fild1() As String
        Get
            Return Me._fild1
        End Get
        Set
            ' NVarChar(4000) columns that accept Nothing, compared with the same null-aware
            ' ordinal String.Equals as Description above.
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
            ' Together with fild5 and fild6, an optional Int column with the same Nullable
            ' comparison as Saze.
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
            ' This setter, like every other one here, writes its field only between the two
            ' events, so a listener never sees the new value before PropertyChanging.
            If (Me._fild6.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fild6 = value
                Me.SendPropertyChanged("fild6")
            End If
        End Set
    End Property

#End Region

#Region "Events"
    ''' <summary>
    ''' Both events are declared to satisfy the two interfaces, and LINQ to SQL subscribes to them
    ''' when it tracks the entity.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
#End Region

#Region "Methods"
    Protected Overridable Sub SendPropertyChanging()
        ' Not binds more loosely than Is, so this reads as Not (handler Is Nothing), and comparing
        ' to true does not change the result. The event fires only when at least one handler is
        ' attached.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' [String] is the String type written in brackets. The name passed is the property name, so
    ''' listeners can tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region
End Class
