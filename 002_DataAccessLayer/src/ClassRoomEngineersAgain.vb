' Maps rows of the Education.ClassRoomEngineersAgain table to objects via LINQ to SQL attributes.
' The table's columns are exposed as properties, and there are foreign-key links to a ClassRoom
' and to a MemberCore. Every setter compares old and new values and, only on a difference, signals
' PropertyChanging, stores the value, then signals PropertyChanged. The association setters update
' the scalar keys and the parents' ClassRoomEngineersAgains collections together. The key setters
' reject changes while the matching reference is loaded or assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Education.ClassRoomEngineersAgain")> _
Public Class ClassRoomEngineersAgain
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared across all instances; its empty property name means PropertyChanging never says which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)


    ''' <summary>
    ''' Identity primary key backing field, zero on a new object until an insert assigns it.
    ''' </summary>
    Private _ClassRomEngineersAgainID As Long

    Private _ClassRoomID As System.Nullable(Of Integer)

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _FACreateDate As String

    Private _CreateDate As System.Nullable(Of Date)

    Private _CreateTime As System.Nullable(Of TimeSpan)

    Private _CreateUser As System.Nullable(Of Integer)

    Private _Delr As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Its HasLoadedOrAssignedValue flag decides whether ClassRoomID may still be set directly.
    ''' </summary>
    Private _ClassRoom As EntityRef(Of ClassRoom)

    ''' <summary>
    ''' Reference to the MemberCore parent, kept apart from _MemberCore, which is the Decimal key
    ''' column used as ThisKey.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()
        Me._ClassRoom = New EntityRef(Of ClassRoom)()
        ' New EntityRef structures start unloaded and unassigned, leaving the scalar key setters
        ' usable until a parent is attached.
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub


    ''' <summary>
    ''' The database generates this BigInt on insert and AutoSync.OnInsert copies it back into the
    ''' field afterwards.
    ''' </summary>
    <Column(Storage:="_ClassRomEngineersAgainID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ClassRomEngineersAgainID() As Long
        Get
            Return Me._ClassRomEngineersAgainID
        End Get
        Set(ByVal value As Long)
            If (Me._ClassRomEngineersAgainID <> value) Then
                Me.SendPropertyChanging()
                Me._ClassRomEngineersAgainID = value
                Me.SendPropertyChanged("ClassRomEngineersAgainID")
            End If
        End Set
    End Property

    <Column(Storage:="_ClassRoomID", DbType:="Int")> _
    Public Property ClassRoomID() As System.Nullable(Of Integer)
        Get
            Return Me._ClassRoomID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals: Nothing equals Nothing, and Nothing differs from any value, so
            ' repeating a Nothing assignment is silent.
            If (Not Me._ClassRoomID.Equals(value)) Then
                ' After the ClassRoom reference is loaded or assigned, only the ClassRoom property
                ' may move the key; a direct change here throws so the two cannot drift apart.
                If Me._ClassRoom.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ClassRoomID = value
                Me.SendPropertyChanged("ClassRoomID")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Not Me._MemberCore.Equals(value)) Then
                ' The same guard applies to MemberCore1: a differing key value throws once that
                ' reference is loaded or assigned.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_FACreateDate", DbType:="NVarChar(10)")> _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set(ByVal value As String)
            ' Nothing and an empty string compare as different here, so switching between them
            ' raises both events.
            If (String.Equals(Me._FACreateDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_CreateDate", DbType:="Date")> _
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

    <Column(Storage:="_CreateTime", DbType:="Time")> _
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

    <Column(Storage:="_CreateUser", DbType:="Int")> _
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

    <Column(Storage:="_Delr", DbType:="Bit")> _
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

    <Association(Name:="ClassRoom_ClassRoomEngineersAgain", Storage:="_ClassRoom", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID", IsForeignKey:=True)> _
    Public Property ClassRoom() As ClassRoom
        Get
            Return Me._ClassRoom.Entity
        End Get
        Set(ByVal value As ClassRoom)
            Dim previousValue As ClassRoom = Me._ClassRoom.Entity
            ' The HasLoadedOrAssignedValue test lets the first assignment through even with an
            ' equal value, such as Nothing on a new object, so the reference becomes assigned.
            If ((Object.Equals(previousValue, value) = False) _
                OrElse (Me._ClassRoom.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (previousValue IsNot Nothing) Then
                    ' Nulling the reference before removing from the old collection makes any
                    ' re-entry into this setter find previous and new values equal and stop.
                    Me._ClassRoom.Entity = Nothing
                    previousValue.ClassRoomEngineersAgains.Remove(Me)
                End If
                ' Stored before the Add so a re-entrant assignment of this same parent does
                ' nothing.
                Me._ClassRoom.Entity = value
                If (value IsNot Nothing) Then
                    value.ClassRoomEngineersAgains.Add(Me)
                    ' Written to the field, not the property, so the foreign-key guard is bypassed
                    ' and no ClassRoomID event is raised; parent ClassRoomID 3 gives ClassRoomID
                    ' 3.
                    Me._ClassRoomID = value.ClassRoomID
                Else
                    Me._ClassRoomID = Nothing
                End If
                Me.SendPropertyChanged("ClassRoom")
            End If
        End Set
    End Property

    <Association(Name:="MemberCore_ClassRoomEngineersAgain", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (previousValue IsNot Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.ClassRoomEngineersAgains.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (value IsNot Nothing) Then
                    value.ClassRoomEngineersAgains.Add(Me)
                    ' The parent's ID becomes the key; for ID 15 MemberCore reads 15, and Nothing
                    ' clears it.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Fires before each write so original values can be captured first.
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The name passed is the property's; links report "ClassRoom" or "MemberCore1", not the
        ' key column.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

End Class
