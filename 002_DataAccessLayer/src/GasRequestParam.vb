' Maps dbo.GasRequestParam rows, each a name and value string pair under a generated key. Each row
' links to a parent GasRequestCore through both a raw foreign-key column and an EntityRef holding
' the parent object. The two are kept in step. Assigning the parent object rewrites the key column
' and moves this row between the parents' GasRequestParams collections. Assigning the key column
' directly is refused once the parent object has been loaded or assigned. The remaining setters
' follow the usual change-then-notify pattern used by the tracking DataContext.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.GasRequestParam")> _
Public Class GasRequestParam
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Decimal

    Private _GasRequestCore As Nullable(Of Decimal)

    Private _GasParam As String

    Private _GasValue As String

    Private _GasRequestCore1 As EntityRef(Of GasRequestCore)

    Public Sub New()
        ' The EntityRef must exist before any setter runs, since both GasRequestCore and
        ' GasRequestCore1 read it.
        Me._GasRequestCore1 = New EntityRef(Of GasRequestCore)()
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
                ' Once the parent object is loaded or set, changing only the key would leave key
                ' and object out of step, so the write is rejected with an exception and callers
                ' must go through GasRequestCore1.
                If Me._GasRequestCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging()
                Me._GasRequestCore = value
                Me.SendPropertyChanged("GasRequestCore")
            End If
        End Set
    End Property

    <Column(Storage:="_GasParam", DbType:="NVarChar(250)")> _
    Public Property GasParam() As String
        Get
            Return Me._GasParam
        End Get
        Set(value As String)
            If (String.Equals(Me._GasParam, value) = False) Then
                Me.SendPropertyChanging()
                Me._GasParam = value
                Me.SendPropertyChanged("GasParam")
            End If
        End Set
    End Property

    <Column(Storage:="_GasValue", DbType:="NVarChar(250)")> _
    Public Property GasValue() As String
        Get
            Return Me._GasValue
        End Get
        Set(value As String)
            If (String.Equals(Me._GasValue, value) = False) Then
                Me.SendPropertyChanging()
                Me._GasValue = value
                Me.SendPropertyChanged("GasValue")
            End If
        End Set
    End Property

    <Association(Name:="GasRequestCore_GasRequestParam", Storage:="_GasRequestCore1", ThisKey:="GasRequestCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property GasRequestCore1() As GasRequestCore
        Get
            Return Me._GasRequestCore1.Entity
        End Get
        Set(value As GasRequestCore)
            Dim previousValue As GasRequestCore = Me._GasRequestCore1.Entity
            ' Proceeds when the parent differs or when none has been loaded or assigned yet, so
            ' even a first assignment of Nothing marks the reference as assigned.
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._GasRequestCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Entity is cleared before the removal and set before the Add. As a result,
                    ' any call back into this setter during those collection updates sees the same
                    ' parent, fails the guard above, and stops.
                    Me._GasRequestCore1.Entity = Nothing
                    previousValue.GasRequestParams.Remove(Me)
                End If

                Me._GasRequestCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasRequestParams.Add(Me)
                    ' The key column is written straight to the field, so only a GasRequestCore1
                    ' change is announced. It copies the parent's ID as it stands at this moment.
                    Me._GasRequestCore = value.ID
                Else
                    Me._GasRequestCore = Nothing
                End If

                Me.SendPropertyChanged("GasRequestCore1")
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
