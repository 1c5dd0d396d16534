' Maps one row of the Education.ClassRoomDays table to an object that LINQ to SQL can query, track
' and write back. Each column property keeps its value in the private field named by Storage in
' its ColumnAttribute. Its setter raises PropertyChanging before a real change and PropertyChanged
' after it, so a DataContext can snapshot the old values. Two foreign keys share state with object
' references: UserID pairs with User, and ClassRoomID pairs with ClassRoom. The reference setters
' rewrite the key field and keep the parent's ClassRoomDays collection in step, while the key
' setters refuse changes once the matching reference is loaded or assigned.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.ClassRoomDays")> _
Partial Public Class ClassRoomDay
    Implements INotifyPropertyChanged, INotifyPropertyChanging

    ''' <summary>
    ''' One shared argument object with an empty property name is reused for every PropertyChanging
    ''' event, so no allocation happens per change; listeners cannot learn from it which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ClassRoomDaysID As Integer

    Private _ClassRoomID As System.Nullable(Of Integer)

    Private _UserID As System.Nullable(Of Integer)

    Private _StartDate As System.Nullable(Of Date)

    Private _StartTime As System.Nullable(Of TimeSpan)

    Private _EndTime As System.Nullable(Of TimeSpan)

    Private _FACreateDate As String

    Private _CreateDate As System.Nullable(Of Date)

    Private _CreateTime As System.Nullable(Of TimeSpan)

    Private _CreateUser As System.Nullable(Of Integer)

    Private _Delr As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Together with _UserID this describes one foreign key; whether the reference has been loaded
    ''' or assigned decides which of UserID or User may be set afterwards.
    ''' </summary>
    Private _User As EntityRef(Of User)

    Private _ClassRoom As EntityRef(Of ClassRoom)

    ''' <summary>
    ''' Both references start with no loaded or assigned value, so UserID and ClassRoomID can be set
    ''' freely on a new object until the matching reference is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._User = New EntityRef(Of User)
        Me._ClassRoom = New EntityRef(Of ClassRoom)
    End Sub

    ''' <summary>
    ''' Identity primary key: the database generates the number, and AutoSync.OnInsert copies it
    ''' back into the object after the insert is submitted, so a new object holds 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomDaysID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY",
                  IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ClassRoomDaysID() As Integer
        Get
            Return Me._ClassRoomDaysID
        End Get
        Set(ByVal value As Integer)
            ' Comparing first means that assigning the current value again raises no events and
            ' leaves change tracking untouched; every column setter here follows this pattern.
            If ((Me._ClassRoomDaysID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ClassRoomDaysID = value
                Me.SendPropertyChanged("ClassRoomDaysID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomID", DbType:="Int")> _
    Public Property ClassRoomID() As System.Nullable(Of Integer)
        Get
            Return Me._ClassRoomID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal, so assigning Nothing over Nothing
            ' does nothing, while assigning 5 over an empty value counts as a change.
            If (Me._ClassRoomID.Equals(value) = False) Then
                ' Once the ClassRoom reference holds a loaded or assigned value, the key may
                ' change only through the ClassRoom property, so key and reference cannot
                ' disagree; the exception is thrown before any event fires.
                If Me._ClassRoom.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._ClassRoomID = value
                Me.SendPropertyChanged("ClassRoomID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserID", DbType:="Int")> _
    Public Property UserID() As System.Nullable(Of Integer)
        Get
            Return Me._UserID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._UserID.Equals(value) = False) Then
                ' Same guard as ClassRoomID, tied to the User reference.
                If Me._User.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._UserID = value
                Me.SendPropertyChanged("UserID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartDate", DbType:="Date")> _
    Public Property StartDate() As System.Nullable(Of Date)
        Get
            Return Me._StartDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._StartDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._StartDate = value
                Me.SendPropertyChanged("StartDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartTime", DbType:="Time")> _
    Public Property StartTime() As System.Nullable(Of TimeSpan)
        Get
            Return Me._StartTime
        End Get
        Set(ByVal value As System.Nullable(Of TimeSpan))
            If (Me._StartTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._StartTime = value
                Me.SendPropertyChanged("StartTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndTime", DbType:="Time")> _
    Public Property EndTime() As System.Nullable(Of TimeSpan)
        Get
            Return Me._EndTime
        End Get
        Set(ByVal value As System.Nullable(Of TimeSpan))
            If (Me._EndTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._EndTime = value
                Me.SendPropertyChanged("EndTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text of up to 10 characters, kept apart from the Date-typed CreateDate; String.Equals
    ''' compares ordinally and treats two Nothing values as equal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")> _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FACreateDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")> _
    Public Property CreateDate() As System.Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._CreateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")> _
    Public Property CreateTime() As System.Nullable(Of TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set(ByVal value As System.Nullable(Of TimeSpan))
            If (Me._CreateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateUser", DbType:="Int")> _
    Public Property CreateUser() As System.Nullable(Of Integer)
        Get
            Return Me._CreateUser
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._CreateUser.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Bit with three states (Nothing, True, False); moving between any two of them raises
    ''' both events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")> _
    Public Property Delr() As System.Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Delr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UserID on this row is matched against UserID on User; IsForeignKey marks this side as the
    ''' one that holds the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="User_ClassRoomDay", Storage:="_User", ThisKey:="UserID", OtherKey:="UserID", IsForeignKey:=True)> _
    Public Property User() As User
        Get
            Return Me._User.Entity
        End Get
        Set(ByVal value As User)
            Dim previousValue As User = Me._User.Entity
            ' The OrElse branch lets the first assignment run even when the value matches the
            ' current empty entity; for example, assigning Nothing to a never-touched reference
            ' still marks it as assigned and clears UserID.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._User.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The row is detached from the old user's ClassRoomDays before it is attached
                    ' to the new one, so it is never listed under two users.
                    Me._User.Entity = Nothing
                    previousValue.ClassRoomDays.Remove(Me)
                End If
                Me._User.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ClassRoomDays.Add(Me)
                    ' The key is written to the field directly, bypassing the UserID setter, which
                    ' would throw now that the reference is assigned; only the User change event
                    ' is raised. Assigning a User whose UserID is 7 sets the key to 7.
                    Me._UserID = value.UserID
                Else
                    ' A new empty Nullable clears the key, so removing the user leaves UserID as
                    ' Nothing rather than keeping the old number.
                    Me._UserID = New System.Nullable(Of Integer)
                End If
                Me.SendPropertyChanged("User")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mirrors User: ClassRoomID on this row matches ClassRoomID on ClassRoom, and the setter keeps
    ''' ClassRoom.ClassRoomDays and _ClassRoomID in step in the same order.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ClassRoom_ClassRoomDay", Storage:="_ClassRoom", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID", IsForeignKey:=True)> _
    Public Property ClassRoom() As ClassRoom
        Get
            Return Me._ClassRoom.Entity
        End Get
        Set(ByVal value As ClassRoom)
            Dim previousValue As ClassRoom = Me._ClassRoom.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ClassRoom.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ClassRoom.Entity = Nothing
                    previousValue.ClassRoomDays.Remove(Me)
                End If
                Me._ClassRoom.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ClassRoomDays.Add(Me)
                    Me._ClassRoomID = value.ClassRoomID
                Else
                    Me._ClassRoomID = New System.Nullable(Of Integer)
                End If
                Me.SendPropertyChanged("ClassRoom")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the delegate field that VB declares for the PropertyChanging event;
    ''' when it is Nothing, nobody has subscribed and the raise is skipped.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the field is written and carries the property's name; a new argument object is
    ''' built for each call, unlike the shared changing arguments.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub


End Class
