' Maps one row of dbo.MemberCoreEducationRegistrationFile for LINQ to SQL. Each setter raises
' PropertyChanging before a real change and PropertyChanged after it, so a DataContext can track
' edits. The row links to a ClassRoom through ClassRoomID and to a MemberCore through the
' MemberCore column, whose object reference is exposed as MemberCore1. Each link pairs a key field
' with an EntityRef: once the reference is loaded or assigned, the key can change only through the
' reference setter, which also updates the parent's MemberCoreEducationRegistrationFiles
' collection. Every date-named column here is held as a string, not a date type.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreEducationRegistrationFile")> _
Partial Public Class MemberCoreEducationRegistrationFile
    Implements INotifyPropertyChanged, INotifyPropertyChanging

    ''' <summary>
    ''' One empty-named argument object is shared by all PropertyChanging events, so listeners are
    ''' told that something will change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    ''' <summary>
    ''' Key of the parent MemberCore row, matched against that row's ID; it is a nullable Decimal so
    ''' it can hold the same Decimal(36,0) values as that key.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)

    Private _RegisterDateTime As String

    Private _FishDate As String

    Private _FishNo As String

    ''' <summary>
    ''' Plain Integer, unlike the nullable MemberCore key, so this key cannot be empty: a new object
    ''' or a cleared classroom leaves it at 0.
    ''' </summary>
    Private _ClassRoomID As Integer

    Private _FileUrl As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _UserComment As String

    Private _ClassDescription As String

    Private _ClassRoom As EntityRef(Of ClassRoom)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Both references start unassigned, which is what lets MemberCore and ClassRoomID be set
    ''' directly before any reference is touched.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._ClassRoom = New EntityRef(Of ClassRoom)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub

    ''' <summary>
    ''' Decimal(36,0) holds whole numbers of up to 36 digits, more than a Long can hold, hence the
    ''' .NET Decimal. The database assigns the value, and AutoSync.OnInsert copies it back after the
    ''' row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY",
                  IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals counts Nothing against Nothing as no change, so clearing an already
            ' empty key raises no events.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Once MemberCore1 holds a loaded or assigned value, the key must change through
                ' MemberCore1 so the two stay consistent; the exception is thrown before any event
                ' fires.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Free text capped at 250 characters by the column; no date format or range is checked here,
    ''' and String.Equals compares ordinally.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegisterDateTime", DbType:="NVarChar(250)")> _
    Public Property RegisterDateTime() As String
        Get
            Return Me._RegisterDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RegisterDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._RegisterDateTime = value
                Me.SendPropertyChanged("RegisterDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FishDate", DbType:="NVarChar(250)")> _
    Public Property FishDate() As String
        Get
            Return Me._FishDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FishDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FishDate = value
                Me.SendPropertyChanged("FishDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FishNo", DbType:="NVarChar(250)")> _
    Public Property FishNo() As String
        Get
            Return Me._FishNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FishNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._FishNo = value
                Me.SendPropertyChanged("FishNo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain Integer comparison with =, followed by the same guard as the MemberCore key, here tied
    ''' to the ClassRoom reference.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomID", DbType:="Int NOT NULL")> _
    Public Property ClassRoomID() As Integer
        Get
            Return Me._ClassRoomID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ClassRoomID = value) = False) Then
                If Me._ClassRoom.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._ClassRoomID = value
                Me.SendPropertyChanged("ClassRoomID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")> _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FileUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar is fixed-length, so a shorter value read back from SQL Server comes padded with
    ''' trailing spaces, and String.Equals will then treat it as different from the unpadded text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same fixed-length NChar(10) column type as ModifiedDate, with the same padding on values
    ''' read back.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The widest text column in this row, capped by the column at 2500 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")> _
    Public Property UserComment() As String
        Get
            Return Me._UserComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassDescription", DbType:="NVarChar(250)")> _
    Public Property ClassDescription() As String
        Get
            Return Me._ClassDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ClassDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._ClassDescription = value
                Me.SendPropertyChanged("ClassDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ClassRoomID on this row is matched against ClassRoomID on ClassRoom; IsForeignKey marks this
    ''' row as the side that holds the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ClassRoom_MemberCoreEducationRegistrationFile", Storage:="_ClassRoom", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID", IsForeignKey:=True)> _
    Public Property ClassRoom() As ClassRoom
        Get
            Return Me._ClassRoom.Entity
        End Get
        Set(ByVal value As ClassRoom)
            Dim previousValue As ClassRoom = Me._ClassRoom.Entity
            ' The OrElse branch lets the first assignment run even when the value equals the
            ' current empty entity, so assigning Nothing to an untouched reference still marks it
            ' as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ClassRoom.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ClassRoom.Entity = Nothing
                    ' The row is removed from the old classroom's collection before it is added to
                    ' the new one, so it never appears under both.
                    previousValue.MemberCoreEducationRegistrationFiles.Remove(Me)
                End If
                Me._ClassRoom.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationRegistrationFiles.Add(Me)
                    ' The key is copied straight into the field, bypassing the ClassRoomID setter,
                    ' which would throw now that the reference is assigned; no ClassRoomID change
                    ' event is raised.
                    Me._ClassRoomID = value.ClassRoomID
                Else
                    ' CType(Nothing, Integer) is 0 because the key field cannot hold Nothing, so
                    ' clearing the classroom leaves ClassRoomID at 0 rather than empty.
                    Me._ClassRoomID = CType(Nothing, Integer)
                End If
                Me.SendPropertyChanged("ClassRoom")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The MemberCore column on this row is matched against ID on MemberCore; this property is the
    ''' object side of that key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreEducationRegistrationFile", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreEducationRegistrationFiles.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationRegistrationFiles.Add(Me)
                    ' The parent's Decimal ID is copied into the key field directly. For example,
                    ' a MemberCore with ID 1200 sets MemberCore to 1200 without raising a
                    ' MemberCore change event, only the MemberCore1 event below.
                    Me._MemberCore = value.ID
                Else
                    ' Unlike the classroom key, this key is nullable, so clearing the reference
                    ' leaves MemberCore as Nothing.
                    Me._MemberCore = New System.Nullable(Of Decimal)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is VB's delegate field for the event; when it is Nothing, no listener
    ''' has subscribed and nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the field is written, with a fresh argument object carrying the property name
    ''' so listeners know which value changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub


End Class
