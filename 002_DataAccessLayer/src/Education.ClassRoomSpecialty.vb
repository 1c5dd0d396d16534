' Maps one row of the Education.ClassRoomSpecialty table for LINQ to SQL, linking a class room ID
' to an optional Specialty. Each column setter compares old and new values and, only on a
' difference, raises PropertyChanging, stores the value and raises PropertyChanged. The Specialty
' property is the sole association. It keeps the nullable _SpecialtyID and the parent's
' ClassRoomSpecialties collection consistent, and after it is loaded or assigned, SpecialtyID can
' be changed only through it. ClassRoomID carries no association and no guard.
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.ClassRoomSpecialty")>  _
Public Class ClassRoomSpecialty
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reused by every row and property. With its empty property name, PropertyChanging reports
    ''' that a change is coming but not where.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ClassRoomSpecialtyID As Long
    
    Private _ClassRoomID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' A nullable Byte, matching the TinyInt column's 0 to 255 range, and able to hold Nothing when
    ''' no Specialty is attached.
    ''' </summary>
    Private _SpecialtyID As System.Nullable(Of Byte)
    
    Private _FACreateDate As String
    
    Private _CreateDate As System.Nullable(Of Date)
    
    Private _CreateTime As System.Nullable(Of System.TimeSpan)
    
    Private _CreateUser As System.Nullable(Of Integer)
    
    Private _Delr As System.Nullable(Of Boolean)
    
    Private _Specialty As System.Data.Linq.EntityRef(Of Specialty)
    
    Public Sub New()
        MyBase.New
        ' Puts the Specialty reference in its default, unloaded and unassigned state, so
        ' SpecialtyID stays writable until a Specialty is attached.
        Me._Specialty = CType(Nothing, System.Data.Linq.EntityRef(Of Specialty))
    End Sub
    
    ''' <summary>
    ''' The database assigns this identity, and AutoSync OnInsert copies it back after insert. A new
    ''' row reads 0 before that.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomSpecialtyID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ClassRoomSpecialtyID() As Long
        Get
            Return Me._ClassRoomSpecialtyID
        End Get
        Set
            If ((Me._ClassRoomSpecialtyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ClassRoomSpecialtyID = value
                Me.SendPropertyChanged("ClassRoomSpecialtyID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomID", DbType:="Int")>  _
    Public Property ClassRoomID() As System.Nullable(Of Integer)
        Get
            Return Me._ClassRoomID
        End Get
        Set
            ' There is no association on ClassRoomID, so any value is accepted without a
            ' consistency check.
            If (Me._ClassRoomID.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ClassRoomID = value
                Me.SendPropertyChanged("ClassRoomID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SpecialtyID", DbType:="TinyInt")>  _
    Public Property SpecialtyID() As System.Nullable(Of Byte)
        Get
            Return Me._SpecialtyID
        End Get
        Set
            ' Nullable Equals treats Nothing and Nothing as equal, so repeating an empty or
            ' identical key raises no events.
            If (Me._SpecialtyID.Equals(value)  _
                        = false) Then
                ' Once Specialty is loaded or assigned, a bare key change would contradict the
                ' held object, so this throws. The Specialty setter updates the key in step.
                If Me._Specialty.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._SpecialtyID = value
                Me.SendPropertyChanged("SpecialtyID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")>  _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set
            ' The shared String.Equals tolerates Nothing on either side.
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Specialty_ClassRoomSpecialty", Storage:="_Specialty", ThisKey:="SpecialtyID", OtherKey:="SpecialtyID", IsForeignKey:=true)>  _
    Public Property Specialty() As Specialty
        Get
            Return Me._Specialty.Entity
        End Get
        Set
            Dim previousValue As Specialty = Me._Specialty.Entity
            ' Runs for a real change, or when the reference was never loaded or assigned, so even
            ' assigning an equal value the first time is recorded.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Specialty.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is emptied before removing this row from the old Specialty's
                    ' collection. A callback from that removal that sets Specialty to Nothing then
                    ' finds nothing to change, which stops a loop.
                    Me._Specialty.Entity = Nothing
                    previousValue.ClassRoomSpecialties.Remove(Me)
                End If
                Me._Specialty.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ClassRoomSpecialties.Add(Me)
                    ' Written to the field directly, so SpecialtyID's guard and notifications are
                    ' skipped and only Specialty is announced. Example: going from a Specialty
                    ' with SpecialtyID 2 to one with SpecialtyID 9 moves this row from the first
                    ' ClassRoomSpecialties collection to the second and leaves _SpecialtyID at 9.
                    Me._SpecialtyID = value.SpecialtyID
                Else
                    ' Unlike a non-nullable key, detaching here clears the key to Nothing.
                    Me._SpecialtyID = CType(Nothing, System.Nullable(Of Byte))
                End If
                Me.SendPropertyChanged("Specialty")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Raises nothing when PropertyChanging has no handler.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Without subscribers no PropertyChangedEventArgs is allocated, so unobserved rows pay
        ' only this check per change.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
