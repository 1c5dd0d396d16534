''' <summary>
''' Maps rows of the Education.LogError table to objects for LINQ to SQL, with text columns named
''' Controller, Action, messege and CreateIP alongside creation stamps. There are no associations,
''' so every property is a plain column. Each setter compares the new value with the stored one and
''' acts only on a difference: it raises PropertyChanging, writes the field, then raises
''' PropertyChanged with the property's name. A tracking DataContext depends on the changing event
''' firing before each write. The key is a 64-bit identity generated by the database.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.LogError")>  _
Public Class LogError
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reused for every changing notification because it names no property; one allocation serves
    ''' all instances of the class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Long to match the BigInt identity column, wider than the Integer keys of Institute and
    ''' Media.
    ''' </summary>
    Private _LogErrorID As Long
    
    Private _Controller As String
    
    Private _Action As String
    
    Private _messege As String
    
    Private _CreateIP As String
    
    Private _FACreateDate As String
    
    Private _CreateDate As Global.System.Nullable(Of Date)
    
    Private _CreateTime As Global.System.Nullable(Of Global.System.TimeSpan)
    
    Private _CreateUser As Global.System.Nullable(Of Integer)
    
    Private _Delr As Global.System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' No association collections or references need setting up, so construction does nothing
    ''' beyond the base call; every field starts as Nothing, or 0 for the key.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Filled by the database on insert and copied back into _LogErrorID through AutoSync.OnInsert;
    ''' that copy goes straight to the Storage field and raises no events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LogErrorID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property LogErrorID() As Long
        Get
            Return Me._LogErrorID
        End Get
        Set
            ' Skips both events when the same number is assigned again, e.g. 42 over 42.
            If ((Me._LogErrorID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._LogErrorID = value
                Me.SendPropertyChanged("LogErrorID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Controller", DbType:="NVarChar(250)")>  _
    Public Property Controller() As String
        Get
            Return Me._Controller
        End Get
        Set
            If (String.Equals(Me._Controller, value) = false) Then
                Me.SendPropertyChanging
                Me._Controller = value
                Me.SendPropertyChanged("Controller")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Action", DbType:="NVarChar(250)")>  _
    Public Property Action() As String
        Get
            Return Me._Action
        End Get
        Set
            If (String.Equals(Me._Action, value) = false) Then
                Me.SendPropertyChanging
                Me._Action = value
                Me.SendPropertyChanged("Action")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(MAX) puts no length limit on this column, unlike the 250-character Controller and
    ''' Action columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_messege", DbType:="NVarChar(MAX)")>  _
    Public Property messege() As String
        Get
            Return Me._messege
        End Get
        Set
            ' Ordinal, case-sensitive comparison: "Error" over "error" counts as a change and
            ' raises both events, while Nothing over Nothing raises none.
            If (String.Equals(Me._messege, value) = false) Then
                Me.SendPropertyChanging
                Me._messege = value
                Me.SendPropertyChanged("messege")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateIP", DbType:="NVarChar(50)")>  _
    Public Property CreateIP() As String
        Get
            Return Me._CreateIP
        End Get
        Set
            If (String.Equals(Me._CreateIP, value) = false) Then
                Me.SendPropertyChanging
                Me._CreateIP = value
                Me.SendPropertyChanged("CreateIP")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ten-character text column; the setter applies no format or length rule of its own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")>  _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set
            If (String.Equals(Me._FACreateDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")>  _
    Public Property CreateDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set
            ' Nullable comparison, shared by CreateTime, CreateUser and Delr: Nothing over Nothing
            ' is no change, while Nothing over a date, or one date over a different date, is a
            ' change.
            If (Me._CreateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")>  _
    Public Property CreateTime() As Global.System.Nullable(Of Global.System.TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set
            If (Me._CreateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateUser", DbType:="Int")>  _
    Public Property CreateUser() As Global.System.Nullable(Of Integer)
        Get
            Return Me._CreateUser
        End Get
        Set
            If (Me._CreateUser.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")>  _
    Public Property Delr() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set
            If (Me._Delr.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Overloads Sub SendPropertyChanging()
        ' Raised only when something has subscribed, such as a DataContext tracking this row.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, LogError.emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Overloads Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' Each call builds a fresh argument object naming the property that was just written.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
