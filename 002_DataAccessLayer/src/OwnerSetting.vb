' Maps the dbo.OwnerSetting table to a LINQ to SQL entity holding an identity key and two nullable
' numeric values. Each setter compares the new value with the stored one and, only when they
' differ, raises PropertyChanging, stores the value, then raises PropertyChanged, so the change
' tracker records the edit.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.OwnerSetting")> _
Public Class OwnerSetting
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private fields"
    ''' <summary>
    ''' Decimal matches the Decimal(36,0) column type.
    ''' </summary>
    Private _ID As Decimal
    Private _FixPayValue As Nullable(Of Integer)
    Private _CoffDesign As Nullable(Of Double)
#End Region

    Public Sub New()
    End Sub

#Region "Public properties"
    ''' <summary>
    ''' The database generates the ID, and AutoSync.OnInsert reads it back into this property after
    ''' an insert, replacing whatever was assigned beforehand.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(AutoSync:=AutoSync.OnInsert, Storage:="_ID", DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FixPayValue", DbType:="Int")> _
    Public Property FixPayValue() As Nullable(Of Integer)
        Get
            Return Me._FixPayValue
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal, so Nothing to Nothing raises
            ' nothing, while Nothing to 5 raises both events.
            If (Me._FixPayValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._FixPayValue = value
                Me.SendPropertyChanged("FixPayValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoffDesign", DbType:="Float")> _
    Public Property CoffDesign() As Nullable(Of Double)
        Get
            Return Me._CoffDesign
        End Get
        Set(ByVal value As Nullable(Of Double))
            ' Double.Equals treats NaN as equal to NaN, so assigning NaN over a stored NaN raises
            ' no events.
            If (Me._CoffDesign.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CoffDesign = value
                Me.SendPropertyChanged("CoffDesign")
            End If
        End Set
    End Property
#End Region

#Region "INotifyPropertyChanging Members"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' Shared and nameless, so PropertyChanging never says which of the three properties is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

#Region "INotifyPropertyChanging Methods"
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
#End Region

#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

#Region "INotifyPropertyChanged Methods"
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing notice, each changed notice gets new args carrying the
            ' property's name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class
