' Maps a row of dbo.ErrorLogElection to a LINQ to SQL entity holding a database-generated key,
' four text columns and a nullable decimal. Every setter skips work when the value is unchanged.
' Otherwise it raises PropertyChanging, stores the value and raises PropertyChanged with the
' property's name, in each case through the two Send methods at the end. The type declares no
' associations, so MemberCore is only a stored number and no related entity is loaded or kept in
' step with it.
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.ErrorLogElection")>  _
Public Class ErrorLogElection
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by all instances and every setter. Each PropertyChanging notice carries an empty
    ''' property name, so handlers learn only that this object is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _UserFullName As String
    
    Private _ElectionDateTime As String
    
    Private _ElectionSerialNumber As String
    
    Private _LogErr As String
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The database assigns this key on insert, and AutoSync.OnInsert copies it back after
    ''' SubmitChanges. Until then a new entry reads 0, the Decimal default.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(250)")>  _
    Public Property UserFullName() As String
        Get
            Return Me._UserFullName
        End Get
        Set
            ' The shared String.Equals treats two Nothing values as equal and compares ordinally
            ' and case-sensitively. Assigning Nothing over Nothing raises no events, while "Ann"
            ' to "ann" raises both.
            If (String.Equals(Me._UserFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._UserFullName = value
                Me.SendPropertyChanged("UserFullName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ElectionDateTime", DbType:="NVarChar(250)")>  _
    Public Property ElectionDateTime() As String
        Get
            Return Me._ElectionDateTime
        End Get
        Set
            ' The date and time are kept as text of up to 250 characters in the database; nothing
            ' here parses or formats them, so any text is accepted.
            If (String.Equals(Me._ElectionDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ElectionDateTime = value
                Me.SendPropertyChanged("ElectionDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ElectionSerialNumber", DbType:="NVarChar(250)")>  _
    Public Property ElectionSerialNumber() As String
        Get
            Return Me._ElectionSerialNumber
        End Get
        Set
            If (String.Equals(Me._ElectionSerialNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._ElectionSerialNumber = value
                Me.SendPropertyChanged("ElectionSerialNumber")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LogErr", DbType:="NVarChar(2500)")>  _
    Public Property LogErr() As String
        Get
            Return Me._LogErr
        End Get
        Set
            ' The database column holds at most 2500 characters; the setter itself does not check
            ' length.
            If (String.Equals(Me._LogErr, value) = false) Then
                Me.SendPropertyChanging
                Me._LogErr = value
                Me.SendPropertyChanged("LogErr")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            ' Nullable Equals treats Nothing and 0 as different, so clearing a MemberCore of 0 to
            ' Nothing raises both events, and Nothing is stored as NULL.
            If (Me._MemberCore.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event;
        ' while no handler is attached it is Nothing and no event is raised.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, ErrorLogElection.emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' A new argument is built for each call because it carries the property name, unlike
            ' the shared empty argument used for PropertyChanging.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
