' Maps the dbo.ESIReportType table for LINQ to SQL as an entity whose ID column is the primary key
' and whose Description and Exp columns are nullable text. Each setter first compares the incoming
' value with the stored one and does nothing when they match. On a real change it calls
' SendPropertyChanging, writes the field, then calls SendPropertyChanged with the property name,
' so listeners are told both before and after the write.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ESIReportType")>  _
Partial Public Class ESIReportType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is passed on every PropertyChanging, so
    ''' handlers cannot learn from these args which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _Exp As String
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the value already held fires no events, leaving listeners unaware of a
            ' no-op set.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals treats two Nothing values as equal but Nothing and an empty string as
            ' different, so switching between them fires both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Exp", DbType:="NVarChar(250)")>  _
    Public Property Exp() As String
        Get
            Return Me._Exp
        End Get
        Set
            If (String.Equals(Me._Exp, value) = false) Then
                Me.SendPropertyChanging
                Me._Exp = value
                Me.SendPropertyChanged("Exp")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Called before the field is written, so a listener still sees the old value on the entity.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds new args on each call, carrying the name the setter passes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
