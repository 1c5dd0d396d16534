' Maps dbo.MW_GasRequestStep, a lookup of small-integer IDs with a text description, for LINQ to
' SQL. It uses the same compare, announce, store, announce pattern as the other entities.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MW_GasRequestStep")> _
Public Class MW_GasRequestStep
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Short

    Private _Description As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Unlike the other tables, this key is not database generated, so the caller must set a unique
    ''' ID before inserting; it stays 0 otherwise.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(value As Short)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            ' Nothing and an empty description are different values here, so switching between
            ' them raises both events and marks the row.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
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
