' Maps dbo.MW_GasUsageTariff, a two-column lookup table, to a LINQ to SQL entity with no
' associations. Both setters raise PropertyChanging before and PropertyChanged after a write, and
' only when the new value differs.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MW_GasUsageTariff")> _
Public Class MW_GasUsageTariff
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    Private _ID As Short

    Private _Description As String

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

    Public Sub New()
    End Sub

#Region "Database Fields"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' The key is not database-generated, so callers assign it before insert; SmallInt maps to
    ''' Short.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Description columns of the other lookup tables in this layer, this column allows
    ''' NULL, so Nothing is a valid stored value.
    ''' </summary>
    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison that handles Nothing: going from Nothing to "" counts as a
            ' change, while Nothing to Nothing does not.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
#End Region

End Class
