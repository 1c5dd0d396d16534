' Maps rows of dbo.GasRequestFile for LINQ to SQL: a generated key, a nullable decimal link column
' and two strings of up to 250 characters holding a file URL and title. All setters follow one
' pattern: skip when unchanged, otherwise announce the coming change, store the value, and name
' the changed property. That sequence is what lets the DataContext's change tracker catch the
' edit. The link column is a plain value here, with no association object kept in step with it.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.GasRequestFile")> _
Public Class GasRequestFile
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Decimal

    Private _GasRequestCore As Nullable(Of Decimal)

    Private _FileUrl As String

    Private _FileTitle As String

    Public Sub New()
    End Sub

    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_GasRequestCore", DbType:="Decimal(36,0)")> _
    Public Property GasRequestCore() As Nullable(Of Decimal)
        Get
            Return Me._GasRequestCore
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._GasRequestCore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasRequestCore = value
                Me.SendPropertyChanged("GasRequestCore")
            End If
        End Set
    End Property

    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")> _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set(value As String)
            ' Shared String.Equals is ordinal and accepts Nothing on either side, so Nothing to
            ' Nothing is no change, while Nothing to an empty string counts as one and marks the
            ' row.
            If (String.Equals(Me._FileUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    <Column(Storage:="_FileTitle", DbType:="NVarChar(250)")> _
    Public Property FileTitle() As String
        Get
            Return Me._FileTitle
        End Get
        Set(value As String)
            If (String.Equals(Me._FileTitle, value) = False) Then
                Me.SendPropertyChanging()
                Me._FileTitle = value
                Me.SendPropertyChanged("FileTitle")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared, nameless args instance serves every changing notification of every object, so
    ''' nothing is allocated there, but handlers learn only that something is about to change, not
    ''' what.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
