' Maps one row of the dbo.MW_PlanRefParamSetting table to an object for LINQ to SQL, with one
' property per column and the primary key in ID. Every setter follows the same sequence: it
' compares the new value with the backing field and, only when they differ, raises
' PropertyChanging, writes the field, then raises PropertyChanged with the property name. The two
' Send methods at the end are the only places these events are raised, so a DataContext tracking
' this object learns of a change before the field is overwritten.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_PlanRefParamSetting")> _
Public Class MW_PlanRefParamSetting1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is handed to every PropertyChanging raise on
    ''' every instance, so no allocation happens per change, but handlers cannot tell from it which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New
    End Sub

    Private _ID As Short

    Private _AlPhaparam As System.Nullable(Of Double)

    Private _Pparam As System.Nullable(Of Double)

    Private _YParam As System.Nullable(Of Short)

    Private _MainForOneDegree As System.Nullable(Of Integer)

    Private _MainForTwoDegree As System.Nullable(Of Integer)

    Private _MainForThreeDegree As System.Nullable(Of Integer)

    Private _FixValueToPay As System.Nullable(Of Integer)

    ''' <summary>
    ''' Not marked as database-generated, so the value assigned here is the key that gets inserted;
    ''' the Storage setting lets LINQ to SQL fill _ID directly when materializing rows, skipping
    ''' this setter and its events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Equal values skip the block with no events, so assigning the current key again does
            ' not mark the entity as changed.
            If ((Me._ID = value) _
                = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AlPhaparam", DbType:="Float")> _
    Public Property AlPhaparam() As System.Nullable(Of Double)
        Get
            Return Me._AlPhaparam
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Nullable Equals treats two Nothing values as equal and Nothing as unequal to any
            ' number; for example, going from 0.5 to Nothing raises both events, while Nothing to
            ' Nothing raises none. Double.Equals also counts NaN as equal to NaN, so re-assigning
            ' NaN raises nothing.
            If (Me._AlPhaparam.Equals(value) = false) Then
                ' Raised before the write so a change tracker can still capture the old value held
                ' in _AlPhaparam.
                Me.SendPropertyChanging
                Me._AlPhaparam = value
                Me.SendPropertyChanged("AlPhaparam")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pparam", DbType:="Float")> _
    Public Property Pparam() As System.Nullable(Of Double)
        Get
            Return Me._Pparam
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._Pparam.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Pparam = value
                Me.SendPropertyChanged("Pparam")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_YParam", DbType:="SmallInt")> _
    Public Property YParam() As System.Nullable(Of Short)
        Get
            Return Me._YParam
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Values outside -32768..32767 cannot reach this setter, because the parameter is
            ' already a Short and any narrowing happens in the caller's conversion.
            If (Me._YParam.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._YParam = value
                Me.SendPropertyChanged("YParam")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainForOneDegree", DbType:="Int")> _
    Public Property MainForOneDegree() As System.Nullable(Of Integer)
        Get
            Return Me._MainForOneDegree
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MainForOneDegree.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MainForOneDegree = value
                Me.SendPropertyChanged("MainForOneDegree")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainForTwoDegree", DbType:="Int")> _
    Public Property MainForTwoDegree() As System.Nullable(Of Integer)
        Get
            Return Me._MainForTwoDegree
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MainForTwoDegree.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MainForTwoDegree = value
                Me.SendPropertyChanged("MainForTwoDegree")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainForThreeDegree", DbType:="Int")> _
    Public Property MainForThreeDegree() As System.Nullable(Of Integer)
        Get
            Return Me._MainForThreeDegree
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MainForThreeDegree.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MainForThreeDegree = value
                Me.SendPropertyChanged("MainForThreeDegree")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FixValueToPay", DbType:="Int")> _
    Public Property FixValueToPay() As System.Nullable(Of Integer)
        Get
            Return Me._FixValueToPay
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._FixValueToPay.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FixValueToPay = value
                Me.SendPropertyChanged("FixValueToPay")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises only when at least one handler is attached, always with the shared empty-name args;
    ''' Overridable so a subclass can hook every pre-change notification in one place.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Called after the field is written, so handlers reading the property see the new value; the
    ''' name passed must match the property's name for bindings keyed on it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
