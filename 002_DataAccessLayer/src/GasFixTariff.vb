' Maps the dbo.GasFixTariff table to a LINQ to SQL entity with five columns and no associations,
' so the constructor has nothing to set up. Each setter raises PropertyChanging before and
' PropertyChanged after a write, and only when the new value differs from the stored one. The key
' is a database identity that is read back after an insert. The effective date is kept as a
' fixed-width string.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.GasFixTariff")> _
Public Class GasFixTariff
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' Decimal matches the Decimal(36,0) identity column; a scale of 0 means only whole numbers are
    ''' stored.
    ''' </summary>
    Private _ID As Decimal

    Private _EffectiveDate As String

    Private _FixValue As Integer

    Private _FixSuppAgain As System.Nullable(Of Integer)

    Private _BuildingTypePercent As System.Nullable(Of Short)

    ''' <summary>
    ''' A shared empty-name args object is reused for every PropertyChanging raise rather than
    ''' creating one per change.
    ''' </summary>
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
    ''' Because IsDbGenerated is set, LINQ to SQL leaves this column out of the insert. AutoSync
    ''' then copies the database's value back into _ID, so any value set beforehand is overwritten.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Decimal equality ignores trailing zeros, so 5 and 5.0 count as the same key and
            ' raise no events.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL and fixed at ten characters; shorter values read back from the database come padded
    ''' with spaces.
    ''' </summary>
    <Column(Storage:="_EffectiveDate", DbType:="NChar(10) NOT NULL", CanBeNull:=False)> _
    Public Property EffectiveDate() As String
        Get
            Return Me._EffectiveDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EffectiveDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._EffectiveDate = value
                Me.SendPropertyChanged("EffectiveDate")
            End If
        End Set
    End Property

    <Column(Storage:="_FixValue", DbType:="Int NOT NULL")> _
    Public Property FixValue() As Integer
        Get
            Return Me._FixValue
        End Get
        Set(ByVal value As Integer)
            If ((Me._FixValue = value) = False) Then
                Me.SendPropertyChanging()
                Me._FixValue = value
                Me.SendPropertyChanged("FixValue")
            End If
        End Set
    End Property

    <Column(Storage:="_FixSuppAgain", DbType:="Int")> _
    Public Property FixSuppAgain() As System.Nullable(Of Integer)
        Get
            Return Me._FixSuppAgain
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nothing to Nothing is no change, while Nothing to 0 is a change that raises both
            ' events.
            If (Me._FixSuppAgain.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._FixSuppAgain = value
                Me.SendPropertyChanged("FixSuppAgain")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nullable Short matches the nullable SmallInt column. No range check, such as 0 to 100, is
    ''' made here; only the Short limits apply.
    ''' </summary>
    <Column(Storage:="_BuildingTypePercent", DbType:="SmallInt")> _
    Public Property BuildingTypePercent() As System.Nullable(Of Short)
        Get
            Return Me._BuildingTypePercent
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._BuildingTypePercent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BuildingTypePercent = value
                Me.SendPropertyChanged("BuildingTypePercent")
            End If
        End Set
    End Property
#End Region

End Class
