' Maps one row of the dbo.ESIErrorLog table to a LINQ to SQL entity with a database-generated key
' and five nullable data columns. Each setter compares the new value with its backing field. Only
' when they differ does it raise PropertyChanging, store the value, then raise PropertyChanged
' with the property's name. The two Send methods at the end are the only place either event is
' raised.
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.ESIErrorLog")>  _
Public Class ESIErrorLog
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One PropertyChanging argument with an empty property name is shared by all instances and
    ''' every setter. No allocation happens per change, and handlers learn only that this object is
    ''' about to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _ErrorSubSystem As String
    
    Private _ErrMassage As String
    
    Private _CreatedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _NID As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The database assigns this key on insert, and AutoSync.OnInsert copies it back after
    ''' SubmitChanges. A new, unsaved entity therefore reads 0, the Decimal default. Decimal(36,0)
    ''' holds only whole numbers.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrorSubSystem", DbType:="NVarChar(50)")>  _
    Public Property ErrorSubSystem() As String
        Get
            Return Me._ErrorSubSystem
        End Get
        Set
            ' The shared String.Equals treats two Nothing values as equal and compares ordinally.
            ' Changing only letter case, such as "a" to "A", counts as a change and raises both
            ' events.
            If (String.Equals(Me._ErrorSubSystem, value) = false) Then
                Me.SendPropertyChanging
                Me._ErrorSubSystem = value
                Me.SendPropertyChanged("ErrorSubSystem")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrMassage", DbType:="NVarChar(4000)")>  _
    Public Property ErrMassage() As String
        Get
            Return Me._ErrMassage
        End Get
        Set
            If (String.Equals(Me._ErrMassage, value) = false) Then
                Me.SendPropertyChanging
                Me._ErrMassage = value
                Me.SendPropertyChanged("ErrMassage")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The date is kept as free text of up to 50 characters in the database; the setter neither
    ''' parses nor validates it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NVarChar(50)")>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            ' Nullable Equals treats Nothing and Nothing as equal but Nothing and 0 as different.
            ' Clearing a Creator of 0 to Nothing therefore raises both events.
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(250)")>  _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set
            If (String.Equals(Me._NID, value) = false) Then
                Me.SendPropertyChanging
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event.
        ' It is Nothing while no handler is attached, and then nothing is raised.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, ESIErrorLog.emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
