' Maps one row of the Education.ClassRoomMajor table for LINQ to SQL, linking a class room ID to a
' required Major. Column properties raise PropertyChanging, write the field and raise
' PropertyChanged only when the new value differs from the stored one. Only the Major key is
' backed by an association. The Major property keeps _MajorID and the parent's ClassRoomMajors
' collection in step, and once it is loaded or assigned, MajorID can no longer be set directly.
' ClassRoomID has no association here and is set freely.
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.ClassRoomMajor")>  _
Public Class ClassRoomMajor
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by all rows. Because its property name is empty, PropertyChanging never says which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ClassRoomMajorID As Long
    
    Private _ClassRoomID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Not nullable, matching the SmallInt NOT NULL column, so a row with no Major still carries a
    ''' number (see the Major setter).
    ''' </summary>
    Private _MajorID As Short
    
    Private _FACreateDate As String
    
    Private _CreateDate As System.Nullable(Of Date)
    
    Private _CreateTime As System.Nullable(Of System.TimeSpan)
    
    Private _CreateUser As System.Nullable(Of Integer)
    
    Private _Delr As System.Nullable(Of Boolean)
    
    Private _Major As System.Data.Linq.EntityRef(Of Major)
    
    Public Sub New()
        MyBase.New
        ' Starts the Major reference empty and neither loaded nor assigned, which is what lets
        ' MajorID be set before any Major is attached.
        Me._Major = CType(Nothing, System.Data.Linq.EntityRef(Of Major))
    End Sub
    
    ''' <summary>
    ''' A database-generated identity, read back into the field after insert. Until then a new row
    ''' holds 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomMajorID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ClassRoomMajorID() As Long
        Get
            Return Me._ClassRoomMajorID
        End Get
        Set
            If ((Me._ClassRoomMajorID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ClassRoomMajorID = value
                Me.SendPropertyChanged("ClassRoomMajorID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomID", DbType:="Int")>  _
    Public Property ClassRoomID() As System.Nullable(Of Integer)
        Get
            Return Me._ClassRoomID
        End Get
        Set
            ' ClassRoomID has no association, so there is no guard here and the value is not
            ' checked against any loaded class room.
            If (Me._ClassRoomID.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ClassRoomID = value
                Me.SendPropertyChanged("ClassRoomID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MajorID", DbType:="SmallInt NOT NULL")>  _
    Public Property MajorID() As Short
        Get
            Return Me._MajorID
        End Get
        Set
            ' A plain Short comparison: an unchanged key raises no events.
            If ((Me._MajorID = value)  _
                        = false) Then
                ' Throws once Major is loaded or assigned, because a direct key change would
                ' disagree with the held Major. Assigning Major changes the key consistently.
                If Me._Major.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MajorID = value
                Me.SendPropertyChanged("MajorID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")>  _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set
            ' The shared String.Equals is null-safe, so an unset field compares without throwing.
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Major_ClassRoomMajor", Storage:="_Major", ThisKey:="MajorID", OtherKey:="MajorID", IsForeignKey:=true)>  _
    Public Property Major() As Major
        Get
            Return Me._Major.Entity
        End Get
        Set
            Dim previousValue As Major = Me._Major.Entity
            ' Also runs when the value matches but the reference was never loaded or assigned, so
            ' the first assignment is always recorded.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Major.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' Clears the reference before leaving the old Major's collection. If that
                    ' removal assigns Major = Nothing back, the check above sees no change and
                    ' does not recurse.
                    Me._Major.Entity = Nothing
                    previousValue.ClassRoomMajors.Remove(Me)
                End If
                Me._Major.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ClassRoomMajors.Add(Me)
                    ' Copied straight into the field, bypassing MajorID's guard and notifications,
                    ' so only Major is announced. Example: switching from a Major with MajorID 3
                    ' to one with MajorID 4 moves this row between their ClassRoomMajors
                    ' collections and leaves _MajorID at 4.
                    Me._MajorID = value.MajorID
                Else
                    ' CType(Nothing, Short) is 0, so detaching the Major sets the key to 0 rather
                    ' than leaving it empty, since the column cannot hold NULL.
                    Me._MajorID = CType(Nothing, Short)
                End If
                Me.SendPropertyChanged("Major")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Does nothing when no handler is attached to PropertyChanging.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Checking for subscribers first avoids allocating a PropertyChangedEventArgs when nobody
        ' listens.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
