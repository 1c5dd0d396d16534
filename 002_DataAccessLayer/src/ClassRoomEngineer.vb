' Maps each row of the Education.ClassRoomEngineers table to an object through LINQ to SQL
' attributes. The table's columns are exposed as properties, and there are two foreign-key links,
' one to a ClassRoom and one to a MemberCore. Each setter acts only when the new value differs
' from the stored one: it raises PropertyChanging, writes the field, then raises PropertyChanged,
' so a change tracker can record the old state first. The association setters keep the scalar key
' columns and each parent's ClassRoomEngineers collection in step. The scalar key setters refuse
' changes once their reference has been loaded or assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Education.ClassRoomEngineers")> _
Public Class ClassRoomEngineer
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging notification,
    ''' so handlers learn that something on this object is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)


    ''' <summary>
    ''' Backing field for the identity primary key; it stays zero until the database assigns a value
    ''' on insert.
    ''' </summary>
    Private _ClassRomEngineersID As Long

    Private _ClassRoomID As System.Nullable(Of Integer)

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _FACreateDate As String

    Private _CreateDate As System.Nullable(Of Date)

    Private _CreateTime As System.Nullable(Of TimeSpan)

    Private _CreateUser As System.Nullable(Of Integer)

    Private _Delr As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Holds the loaded or explicitly assigned ClassRoom; its HasLoadedOrAssignedValue flag drives
    ''' the guard in the ClassRoomID setter.
    ''' </summary>
    Private _ClassRoom As EntityRef(Of ClassRoom)

    ''' <summary>
    ''' The MemberCore reference lives here while _MemberCore holds the scalar Decimal key that the
    ''' association maps through ThisKey.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()
        ' EntityRef is a structure; fresh instances start both references unloaded and unassigned,
        ' which is what lets the scalar key setters work until a parent is attached.
        Me._ClassRoom = New EntityRef(Of ClassRoom)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub


    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the database produces this value and it is read
    ''' back into the field after the row is inserted, so code normally leaves it unset.
    ''' </summary>
    <Column(Storage:="_ClassRomEngineersID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ClassRomEngineersID() As Long
        Get
            Return Me._ClassRomEngineersID
        End Get
        Set(ByVal value As Long)
            If (Me._ClassRomEngineersID <> value) Then
                Me.SendPropertyChanging()
                Me._ClassRomEngineersID = value
                Me.SendPropertyChanged("ClassRomEngineersID")
            End If
        End Set
    End Property

    <Column(Storage:="_ClassRoomID", DbType:="Int")> _
    Public Property ClassRoomID() As System.Nullable(Of Integer)
        Get
            Return Me._ClassRoomID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a value as
            ' different, so assigning Nothing twice raises no events.
            If (Not Me._ClassRoomID.Equals(value)) Then
                ' Once the ClassRoom reference is loaded or assigned, the key may only change
                ' through the ClassRoom property; changing it here would let key and object
                ' disagree, so the setter throws instead.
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
                ' Same rule as ClassRoomID: after MemberCore1 is loaded or assigned, any differing
                ' key value throws rather than desynchronising the link.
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
            ' String.Equals accepts Nothing on either side, so Nothing and an empty string count
            ' as different values and do raise events.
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

    <Association(Name:="ClassRoom_ClassRoomEngineer", Storage:="_ClassRoom", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID", IsForeignKey:=True)> _
    Public Property ClassRoom() As ClassRoom
        Get
            Return Me._ClassRoom.Entity
        End Get
        Set(ByVal value As ClassRoom)
            Dim previousValue As ClassRoom = Me._ClassRoom.Entity
            ' The second test lets the first assignment run even when the value matches, e.g.
            ' setting Nothing on a fresh object, which marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                OrElse (Me._ClassRoom.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (previousValue IsNot Nothing) Then
                    ' Clearing the reference before removing from the old parent's collection
                    ' means that if the removal leads back into this setter, the equality check
                    ' finds nothing left to do and recursion stops.
                    Me._ClassRoom.Entity = Nothing
                    previousValue.ClassRoomEngineers.Remove(Me)
                End If
                ' Set before the Add below for the same reason: a re-entrant call carrying this
                ' value is then a no-op.
                Me._ClassRoom.Entity = value
                If (value IsNot Nothing) Then
                    value.ClassRoomEngineers.Add(Me)
                    ' The field is written directly, skipping the ClassRoomID setter and its
                    ' guard, so no separate ClassRoomID event fires; a ClassRoom whose ClassRoomID
                    ' is 7 leaves ClassRoomID at 7.
                    Me._ClassRoomID = value.ClassRoomID
                Else
                    Me._ClassRoomID = Nothing
                End If
                Me.SendPropertyChanged("ClassRoom")
            End If
        End Set
    End Property

    <Association(Name:="MemberCore_ClassRoomEngineer", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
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
                    previousValue.ClassRoomEngineers.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (value IsNot Nothing) Then
                    value.ClassRoomEngineers.Add(Me)
                    ' Copies the parent's ID into the Decimal key column; a MemberCore with ID 42
                    ' yields MemberCore = 42, and assigning Nothing clears it.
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
        ' Raised before each field write so a tracker can capture original values first.
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Each call builds new args carrying the property name, which for the links is "ClassRoom"
        ' or "MemberCore1" rather than the key column's name.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

End Class
