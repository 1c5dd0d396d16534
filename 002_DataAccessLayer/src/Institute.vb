''' <summary>
''' Maps rows of the Education.Institute table to objects for LINQ to SQL and links each institute
''' to its ClassRoom rows. Every column property keeps its value in the private field named by its
''' Storage setting. Its setter acts only when the incoming value differs: it raises
''' PropertyChanging before the write and PropertyChanged after it. A DataContext that tracks this
''' object listens to PropertyChanging to learn that the row is about to be modified. The ClassRooms
''' set is built in the constructor with attach and detach callbacks, so adding or removing a
''' ClassRoom flags this object as changing and rewrites the child's Institute reference.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.Institute")>  _
Public Class Institute
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance serves every PropertyChanging event because the argument carries an
    ''' empty property name; listeners learn only that this object is about to change, not which
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _InstituteID As Integer
    
    Private _Name As String
    
    Private _Description As String
    
    Private _Address As String
    
    Private _Tell As String
    
    Private _IP As String
    
    Private _FACreateDate As String
    
    Private _CreateDate As Global.System.Nullable(Of Date)
    
    Private _CreateTime As Global.System.Nullable(Of Global.System.TimeSpan)
    
    Private _CreateUser As Global.System.Nullable(Of Integer)
    
    Private _Delr As Global.System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Created once in the constructor and never replaced, so the attach and detach callbacks wired
    ''' there stay in force for the life of the object.
    ''' </summary>
    Private _ClassRooms As Global.System.Data.Linq.EntitySet(Of ClassRoom)
    
    Public Sub New()
        MyBase.New
        Me._ClassRooms = New Global.System.Data.Linq.EntitySet(Of ClassRoom)(AddressOf Me.attach_ClassRooms, AddressOf Me.detach_ClassRooms)
    End Sub
    
    ''' <summary>
    ''' The database generates this key on insert, and AutoSync.OnInsert copies the new value back
    ''' afterwards; LINQ to SQL writes it through the Storage field, so that copy raises no change
    ''' events. A new object holds 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InstituteID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property InstituteID() As Integer
        Get
            Return Me._InstituteID
        End Get
        Set
            ' Assigning the number already held, e.g. 5 over 5, skips both events, so a tracker
            ' sees no change.
            If ((Me._InstituteID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._InstituteID = value
                Me.SendPropertyChanged("InstituteID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            ' Shared String.Equals compares ordinally and accepts Nothing: Nothing over Nothing
            ' raises nothing, while "abc" over "ABC" or over Nothing counts as a change.
            If (String.Equals(Me._Name, value) = false) Then
                Me.SendPropertyChanging
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(1500)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Address", DbType:="NVarChar(50)")>  _
    Public Property Address() As String
        Get
            Return Me._Address
        End Get
        Set
            If (String.Equals(Me._Address, value) = false) Then
                Me.SendPropertyChanging
                Me._Address = value
                Me.SendPropertyChanged("Address")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tell", DbType:="NVarChar(50)")>  _
    Public Property Tell() As String
        Get
            Return Me._Tell
        End Get
        Set
            If (String.Equals(Me._Tell, value) = false) Then
                Me.SendPropertyChanging
                Me._Tell = value
                Me.SendPropertyChanged("Tell")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IP", DbType:="NVarChar(500)")>  _
    Public Property IP() As String
        Get
            Return Me._IP
        End Get
        Set
            If (String.Equals(Me._IP, value) = false) Then
                Me.SendPropertyChanging
                Me._IP = value
                Me.SendPropertyChanged("IP")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ten-character text column; the setter applies no format or length check of its own.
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
            ' Nullable comparison, also used by CreateTime, CreateUser and Delr: two empty values
            ' are equal and raise no events, an empty value against a set one differs, and two set
            ' values compare by their contents.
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
    
    ''' <summary>
    ''' Joined on InstituteID at both ends. The setter keeps the existing set and calls Assign,
    ''' which replaces its contents in place, so the attach and detach callbacks fire for the items
    ''' that leave and enter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Institute_ClassRoom", Storage:="_ClassRooms", ThisKey:="InstituteID", OtherKey:="InstituteID")>  _
    Public Property ClassRooms() As Global.System.Data.Linq.EntitySet(Of ClassRoom)
        Get
            Return Me._ClassRooms
        End Get
        Set
            Me._ClassRooms.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Overloads Sub SendPropertyChanging()
        ' Raises only when a handler is attached; PropertyChangingEvent is the delegate field VB
        ' generates behind the PropertyChanging event.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, Institute.emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Overloads Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' A new argument object is built per call because it names the specific property,
            ' unlike the shared changing arguments.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_ClassRooms(ByVal entity As ClassRoom)
        ' Announces the change on this institute before the child's back reference is rewritten,
        ' so a tracker sees the parent as changing first.
        Me.SendPropertyChanging
        entity.Institute = Me
    End Sub
    
    Private Sub detach_ClassRooms(ByVal entity As ClassRoom)
        Me.SendPropertyChanging
        ' Clearing the child's Institute reference breaks the link on the ClassRoom side as well.
        entity.Institute = Nothing
    End Sub
End Class
