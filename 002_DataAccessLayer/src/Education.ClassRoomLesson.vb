' Maps one row of the Education.ClassRoomLesson table for LINQ to SQL, linking a class room to a
' lesson through two nullable foreign keys. Each column property compares the incoming value with
' the stored one. Only when they differ does it raise PropertyChanging, write the field and then
' raise PropertyChanged, so a change tracker can copy the old value before it is overwritten. The
' ClassRoom and Lesson properties wrap EntityRef fields, and assigning one rewrites the matching
' key field and moves this row between the parents' ClassRoomLessons collections. Once a reference
' is loaded or assigned, its key can change only through that reference, which keeps key and
' object in step.
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.ClassRoomLesson")>  _
Public Class ClassRoomLesson
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance serves every row and every property. Because its property name is
    ''' empty, PropertyChanging tells listeners that something is about to change but never which
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ClassRoomLessonID As Long
    
    Private _ClassRoomID As System.Nullable(Of Integer)
    
    Private _LessonID As System.Nullable(Of Integer)
    
    Private _FACreateDate As String
    
    Private _CreateDate As System.Nullable(Of Date)
    
    Private _CreateTime As System.Nullable(Of System.TimeSpan)
    
    Private _CreateUser As System.Nullable(Of Integer)
    
    Private _Delr As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Holds the parent once it is loaded or assigned. Its HasLoadedOrAssignedValue flag decides
    ''' whether ClassRoomID may still be set directly.
    ''' </summary>
    Private _ClassRoom As System.Data.Linq.EntityRef(Of ClassRoom)
    
    Private _Lesson As System.Data.Linq.EntityRef(Of Lesson)
    
    Public Sub New()
        MyBase.New
        ' Both references start empty, neither loaded nor assigned, so the key setters accept
        ' values until a parent is attached.
        Me._ClassRoom = CType(Nothing, System.Data.Linq.EntityRef(Of ClassRoom))
        Me._Lesson = CType(Nothing, System.Data.Linq.EntityRef(Of Lesson))
    End Sub
    
    ''' <summary>
    ''' The database generates this identity. With AutoSync OnInsert it is read back into the field
    ''' after the row is inserted, so a new row holds 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomLessonID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ClassRoomLessonID() As Long
        Get
            Return Me._ClassRoomLessonID
        End Get
        Set
            If ((Me._ClassRoomLessonID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ClassRoomLessonID = value
                Me.SendPropertyChanged("ClassRoomLessonID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomID", DbType:="Int")>  _
    Public Property ClassRoomID() As System.Nullable(Of Integer)
        Get
            Return Me._ClassRoomID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so clearing an already empty key
            ' raises no events, while Nothing against 5 counts as a change.
            If (Me._ClassRoomID.Equals(value)  _
                        = false) Then
                ' With a ClassRoom loaded or assigned, changing only the key would leave it naming
                ' a different row than the held object, so the setter throws. The ClassRoom
                ' property rewrites this key itself.
                If Me._ClassRoom.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ClassRoomID = value
                Me.SendPropertyChanged("ClassRoomID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LessonID", DbType:="Int")>  _
    Public Property LessonID() As System.Nullable(Of Integer)
        Get
            Return Me._LessonID
        End Get
        Set
            If (Me._LessonID.Equals(value)  _
                        = false) Then
                If Me._Lesson.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._LessonID = value
                Me.SendPropertyChanged("LessonID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")>  _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, so comparing against an
            ' unset field does not throw, and Nothing to Nothing raises nothing.
            If (String.Equals(Me._FACreateDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")>  _
    Public Property CreateDate() As System.Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set
            If (Me._CreateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")>  _
    Public Property CreateTime() As System.Nullable(Of System.TimeSpan)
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
    Public Property CreateUser() As System.Nullable(Of Integer)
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
    Public Property Delr() As System.Nullable(Of Boolean)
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ClassRoom_ClassRoomLesson", Storage:="_ClassRoom", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID", IsForeignKey:=true)>  _
    Public Property ClassRoom() As ClassRoom
        Get
            Return Me._ClassRoom.Entity
        End Get
        Set
            Dim previousValue As ClassRoom = Me._ClassRoom.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ClassRoom.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before removing this row from the old room's
                    ' collection. If that removal sets ClassRoom back to Nothing, the comparison
                    ' above then finds nothing to change and the setter does not run again.
                    Me._ClassRoom.Entity = Nothing
                    previousValue.ClassRoomLessons.Remove(Me)
                End If
                Me._ClassRoom.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ClassRoomLessons.Add(Me)
                    ' Written straight to the field, so ClassRoomID's guard and notifications are
                    ' skipped and only ClassRoom is announced. Example: moving from a room with
                    ' ClassRoomID 5 to one with ClassRoomID 7 removes this row from the first
                    ' room's collection, adds it to the second and leaves _ClassRoomID at 7.
                    Me._ClassRoomID = value.ClassRoomID
                Else
                    ' Detaching clears the key to Nothing, which the nullable Int column can
                    ' store.
                    Me._ClassRoomID = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("ClassRoom")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Works like ClassRoom: it moves this row between Lesson.ClassRoomLessons collections and
    ''' copies LessonID into the key field, or clears it to Nothing on detach.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Lesson_ClassRoomLesson", Storage:="_Lesson", ThisKey:="LessonID", OtherKey:="LessonID", IsForeignKey:=true)>  _
    Public Property Lesson() As Lesson
        Get
            Return Me._Lesson.Entity
        End Get
        Set
            Dim previousValue As Lesson = Me._Lesson.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Lesson.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._Lesson.Entity = Nothing
                    previousValue.ClassRoomLessons.Remove(Me)
                End If
                Me._Lesson.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ClassRoomLessons.Add(Me)
                    Me._LessonID = value.LessonID
                Else
                    Me._LessonID = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Lesson")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Reads the event's hidden backing field so nothing is raised when no handler is attached.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Skipping the raise without subscribers also avoids allocating a new
        ' PropertyChangedEventArgs on every property change.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
