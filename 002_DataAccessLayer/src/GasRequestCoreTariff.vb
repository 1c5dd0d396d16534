' Maps each row of the dbo.GasRequestCoreTariff table to an object that LINQ to SQL can load,
' track and save. Each row has a generated key, a nullable decimal link column and a nullable
' small-integer column. Each setter compares the new value with the stored one. Only on a real
' change does it raise PropertyChanging, write the field, then raise PropertyChanged with the
' property name. That order lets a tracking DataContext record the old state before the field
' moves, so the row is marked for update.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.GasRequestCoreTariff")> _
Public Class GasRequestCoreTariff
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Decimal
    Private _GasRequestCore As Nullable(Of Decimal)
    Private _BI_GasUsageType As Nullable(Of Short)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The database assigns this key on insert, and AutoSync.OnInsert copies it back after
    ''' SubmitChanges, so a new object reads 0 until then.
    ''' </summary>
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
            ' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing
            ' raises no events, while setting 5 over Nothing raises both.
            If (Me._GasRequestCore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasRequestCore = value
                Me.SendPropertyChanged("GasRequestCore")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_GasUsageType", DbType:="SmallInt")> _
    Public Property BI_GasUsageType() As Nullable(Of Short)
        Get
            Return Me._BI_GasUsageType
        End Get
        Set(value As Nullable(Of Short))
            If (Me._BI_GasUsageType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BI_GasUsageType = value
                Me.SendPropertyChanged("BI_GasUsageType")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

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
