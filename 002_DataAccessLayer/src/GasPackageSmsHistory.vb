' Maps one row of dbo.GasPackageSmsHistory for LINQ to SQL. Each setter compares the new value
' with its backing field and acts only when they differ: it raises PropertyChanging, writes the
' field, then raises PropertyChanged with the property name. A DataContext change tracker uses
' that before-and-after pair, so assigning an equal value leaves the row unmodified for submit.
Imports Persia

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasPackageSmsHistory")>  _
Public Class GasPackageSmsHistory
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single instance serves every changing notification, so no objects are created per call.
    ''' Because its property name is empty, listeners learn only that some column of this row is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _GasPackageRefHistory As Decimal

    Private _SentDateTime As String

    Private _Reminder As System.Nullable(Of Boolean)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The database generates this identity key. AutoSync OnInsert copies the new value back into
    ''' _ID after SubmitChanges, so a fresh instance reads 0 until it has been submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasPackageRefHistory", DbType:="Decimal(36,0) NOT NULL")>
    Public Property GasPackageRefHistory() As Decimal
        Get
            Return Me._GasPackageRefHistory
        End Get
        Set(ByVal value As Decimal)
            If ((Me._GasPackageRefHistory = value) = False) Then
                Me.SendPropertyChanging()
                Me._GasPackageRefHistory = value
                Me.SendPropertyChanged("GasPackageRefHistory")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SentDateTime", DbType:="NVarChar(250)")>
    Public Property SentDateTime() As String
        Get
            Return Me._SentDateTime
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals treats two Nothing values as equal but Nothing and an empty
            ' string as different, so switching between them still raises both events.
            If (String.Equals(Me._SentDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._SentDateTime = value
                Me.SendPropertyChanged("SentDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reminder", DbType:="Bit")>
    Public Property Reminder() As System.Nullable(Of Boolean)
        Get
            Return Me._Reminder
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Nullable Equals counts Nothing against False as a change, so the Bit column can be
            ' set back to NULL.
            If (Me._Reminder.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Reminder = value
                Me.SendPropertyChanged("Reminder")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing is raised when no handler is attached, and derived classes may override either
    ''' notifier.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
